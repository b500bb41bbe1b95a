/*
 * Wraps a native graph-producing algorithm object for managed callers. Each instance method first
 * resolves the stored m_instance pointer through this class's downcast call and throws
 * ApplicationException when that yields zero, so no native call runs on a pointer of the wrong
 * kind. Native results come back wrapped in new managed vtkGraph or vtkGraphAlgorithm objects
 * built with the (IntPtr, bool) constructor and false. Inputs passed to SetInput are downcast to
 * data objects before this object's own pointer is checked.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace vtk
{

    public partial class vtkGraphAlgorithm : vtkAlgorithm
    {

        /// <summary>
        /// Reads the native name as a null-terminated ANSI string; Marshal.PtrToStringAnsi returns
        /// null rather than throwing if handed a zero pointer.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr native = vtkGraphAlgorithm_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr str = vtkGraphAlgorithm_GetClassName_15(native);
            return Marshal.PtrToStringAnsi(str);
        }

        /// <summary>
        /// A new managed wrapper is built on every call around the returned pointer, with false as
        /// the second constructor argument.
        /// </summary>
        public new vtkGraphAlgorithm NewInstance()
        {
            IntPtr native = vtkGraphAlgorithm_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr retObj = vtkGraphAlgorithm_NewInstance_16(native);
            return new vtkGraphAlgorithm(retObj, false);
        }

        /// <summary>
        /// Works in two steps: o's pointer must first pass the generic object downcast, which
        /// throws on zero, and that result then goes through this class's own downcast before being
        /// wrapped.
        /// </summary>
        public static new vtkGraphAlgorithm SafeDownCast(vtkObject o)
        {
            IntPtr base1 = ((vtkObjectBase)o).GetNativePointer();
            IntPtr ptr = vtkObject_SafeDownCast_3(base1);
            if (ptr == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr ret = vtkGraphAlgorithm_SafeDownCast(ptr);
            return new vtkGraphAlgorithm(ret, false);
        }

        /// <summary>
        /// index is passed to the native call unchanged; no range check happens on the managed
        /// side.
        /// </summary>
        public vtkGraph GetOutput(int index)
        {
            IntPtr native = vtkGraphAlgorithm_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr retObj = vtkGraphAlgorithm_GetOutput_17(native, index);
            return new vtkGraph(retObj, false);
        }

        /// <summary>
        /// Same steps as GetOutput(int), but calls the native overload that takes no index.
        /// </summary>
        public vtkGraph GetOutput()
        {
            IntPtr native = vtkGraphAlgorithm_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr retObj = vtkGraphAlgorithm_GetOutput_18(native);
            return new vtkGraph(retObj, false);
        }

        /// <summary>
        /// obj is checked before this object, so if obj fails its downcast the exception is thrown
        /// before m_instance is resolved and no input is set.
        /// </summary>
        public void SetInput(int index, vtkDataObject obj)
        {
            IntPtr native_obj = vtkDataObject_SafeDownCast(((vtkObjectBase)obj).GetNativePointer());
            if (native_obj == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr native = vtkGraphAlgorithm_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkGraphAlgorithm_SetInput_19(native, index, native_obj);
        }

        public void SetInput(vtkDataObject obj)
        {
            IntPtr native_obj = vtkDataObject_SafeDownCast(((vtkObjectBase)obj).GetNativePointer());
            if (native_obj == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr native = vtkGraphAlgorithm_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkGraphAlgorithm_SetInput_20(native, native_obj);
        }

        /// <summary>
        /// success becomes true only after SetNativePointer returns, so base.Dispose(true) in the
        /// finally block runs only when creating or attaching the native object threw, and the
        /// exception still propagates afterwards.
        /// </summary>
        public vtkGraphAlgorithm()
            : base(false)
        {
            bool success = false;
            try
            {
                IntPtr ret = vtkGraphAlgorithm_vtkGraphAlgorithm_21();
                SetNativePointer(ret);
                success = true;
            }
            finally
            {
                if (!success)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Both constructors forward their arguments straight to vtkAlgorithm's matching
        /// constructors and create no native object here.
        /// </summary>
        public vtkGraphAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkGraphAlgorithm(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }

        /// <summary>
        /// Adds no cleanup of its own; all release work is done by the base class.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }

    }
}
