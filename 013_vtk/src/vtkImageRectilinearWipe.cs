/*
 * Wraps a native image object as a managed class derived from vtkThreadedImageAlgorithm, and keeps
 * its address in the inherited m_instance. Every instance method first passes m_instance to
 * Module1.adj and throws ApplicationException when that returns null. It then hands the returned
 * pointer to one entry point of its own. The seven SetWipeTo methods take no arguments, so the
 * layout is chosen only by which entry point, adm through ads, gets called. Instances come from
 * the default constructor, which allocates natively, or from the IntPtr constructor, which adopts
 * an existing address for NewInstance and SafeDownCast.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageRectilinearWipe : vtkThreadedImageAlgorithm
    {
        /// <summary>
        /// Declared new, so it hides the inherited GetClassName: a call through a variable typed as
        /// a base class runs the base version, not this one. The same holds for NewInstance and
        /// SafeDownCast below.
        /// </summary>
        public new unsafe string GetClassName()
        {
            // A null from Module1.adj means m_instance cannot serve this class, and the method
            // throws before any further native call; every instance method here opens with the
            // same check.
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.kp((global::vtkObjectBase*) __ptr);
            // Marshal.PtrToStringAnsi copies the zero-terminated ANSI text at the address from kp
            // into a new managed string, and returns null when that address is zero.
            return Marshal.PtrToStringAnsi(new IntPtr((void*) __ret));
        }

        public new unsafe vtkImageRectilinearWipe NewInstance()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.adk(__ptr);
            // The returned address is wrapped by the IntPtr constructor with bConst false, giving
            // a separate managed wrapper that shares no fields with this one.
            return new vtkImageRectilinearWipe(new IntPtr((void*) __ret), false);
        }

        public static new unsafe vtkImageRectilinearWipe SafeDownCast(vtkObject o)
        {
            // A null o fails here with NullReferenceException from the cast-and-call, while a null
            // from jy throws ApplicationException before adj is reached.
            var __obj = global::Module1.jy((global::vtkObjectBase*) ((vtkObjectBase) o).GetNativePointer().ToPointer());
            if (__obj == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.adj((global::vtkObjectBase*) __obj);
            return new vtkImageRectilinearWipe(new IntPtr((void*) __ret), false);
        }

        /// <summary>
        /// Each SetWipeTo method takes no arguments and differs only in its entry point, here adm;
        /// the layout chosen is fixed by which method is called.
        /// </summary>
        public unsafe void SetWipeToQuad()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.adm(__ptr);
        }

        public unsafe void SetWipeToHorizontal()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.adn(__ptr);
        }

        public unsafe void SetWipeToVertical()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.ado(__ptr);
        }

        public unsafe void SetWipeToLowerLeft()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.adp(__ptr);
        }

        public unsafe void SetWipeToLowerRight()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.adq(__ptr);
        }

        public unsafe void SetWipeToUpperLeft()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.adr(__ptr);
        }

        public unsafe void SetWipeToUpperRight()
        {
            var __ptr = global::Module1.adj((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.ads(__ptr);
        }

        public unsafe vtkImageRectilinearWipe() : base(false)
        {
            // The flag turns true only after both adt and SetNativePointer return. If either
            // throws, the finally block runs base.Dispose(true) on the half-built object and the
            // exception still reaches the caller.
            var __isAllocSuccess = false;
            try
            {
                var __ret = global::Module1.adt();
                SetNativePointer(new IntPtr((void*) __ret));
                __isAllocSuccess = true;
            }
            finally
            {
                if (!__isAllocSuccess) base.Dispose(true);
            }
        }

        public vtkImageRectilinearWipe(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native address without allocating; NewInstance and SafeDownCast
        /// produce their results through this constructor.
        /// </summary>
        public vtkImageRectilinearWipe(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Adds nothing to base.Dispose; UnmanagedType.U1 marks the flag as a one-byte value for
        /// marshalling.
        /// </summary>
        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }
    }
}
