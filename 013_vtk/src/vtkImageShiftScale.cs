/*
 * Wraps a native shift-and-scale image object as a managed class derived from
 * vtkThreadedImageAlgorithm. Every instance member maps m_instance through Module1.afm, throws
 * ApplicationException on a null result, then calls one native entry point. The ten
 * SetOutputScalarTypeTo methods take no arguments and differ only in their entry point, afo
 * through afx, so the output type is chosen purely by which method is called. The wrapper stores
 * no record of that choice, so it cannot be read back from managed state.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageShiftScale : vtkThreadedImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            // A null from afm aborts before kp is reached; the same check opens each instance
            // method in this class.
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.kp((global::vtkObjectBase*) __ptr);
            // Marshal.PtrToStringAnsi reads zero-terminated ANSI text from the returned address
            // into a new string, returning null for a zero address.
            return Marshal.PtrToStringAnsi(new IntPtr((void*) __ret));
        }

        public new unsafe vtkImageShiftScale NewInstance()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.afn(__ptr);
            // The new wrapper holds its own native address with bConst false and shares no managed
            // fields with this instance.
            return new vtkImageShiftScale(new IntPtr((void*) __ret), false);
        }

        public static new unsafe vtkImageShiftScale SafeDownCast(vtkObject o)
        {
            // A null o throws NullReferenceException at the cast-and-call; a null from jy throws
            // ApplicationException before afm is called.
            var __obj = global::Module1.jy((global::vtkObjectBase*) ((vtkObjectBase) o).GetNativePointer().ToPointer());
            if (__obj == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.afm((global::vtkObjectBase*) __obj);
            return new vtkImageShiftScale(new IntPtr((void*) __ret), false);
        }

        /// <summary>
        /// Each setter from here down passes only the pointer; this one uses afo, and the next nine
        /// use afp to afx in declaration order.
        /// </summary>
        public unsafe void SetOutputScalarTypeToDouble()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afo(__ptr);
        }

        public unsafe void SetOutputScalarTypeToFloat()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afp(__ptr);
        }

        /// <summary>
        /// Signed and unsigned variants are separate entry points, afq and afr for this pair, so
        /// choosing between them needs no argument.
        /// </summary>
        public unsafe void SetOutputScalarTypeToLong()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afq(__ptr);
        }

        public unsafe void SetOutputScalarTypeToUnsignedLong()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afr(__ptr);
        }

        public unsafe void SetOutputScalarTypeToInt()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afs(__ptr);
        }

        public unsafe void SetOutputScalarTypeToUnsignedInt()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.aft(__ptr);
        }

        public unsafe void SetOutputScalarTypeToShort()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afu(__ptr);
        }

        public unsafe void SetOutputScalarTypeToUnsignedShort()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afv(__ptr);
        }

        /// <summary>
        /// Char and UnsignedChar are the last pair, reaching afw and afx.
        /// </summary>
        public unsafe void SetOutputScalarTypeToChar()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afw(__ptr);
        }

        public unsafe void SetOutputScalarTypeToUnsignedChar()
        {
            var __ptr = global::Module1.afm((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afx(__ptr);
        }

        public unsafe vtkImageShiftScale() : base(false)
        {
            // __isAllocSuccess stays false if afy or SetNativePointer throws, so the finally block
            // disposes through the base class and the exception still propagates; on success
            // nothing extra runs.
            var __isAllocSuccess = false;
            try
            {
                var __ret = global::Module1.afy();
                SetNativePointer(new IntPtr((void*) __ret));
                __isAllocSuccess = true;
            }
            finally
            {
                if (!__isAllocSuccess) base.Dispose(true);
            }
        }

        public vtkImageShiftScale(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native address without allocating; NewInstance and SafeDownCast both
        /// construct through here.
        /// </summary>
        public vtkImageShiftScale(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Only forwards to base.Dispose; the U1 attribute marshals the flag as a single byte.
        /// </summary>
        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }
    }
}
