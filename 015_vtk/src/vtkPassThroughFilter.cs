/*
 * Wraps a native object as a managed subclass of vtkDataSetAlgorithm. Every instance method
 * narrows m_instance with Module1.vtkPassThroughFilter_SafeDownCast and throws
 * ApplicationException on IntPtr.Zero, then makes one native call. The default constructor creates
 * the native object, and the other two forward a flag or a native pointer to the base class.
 * Dispose leaves all cleanup to vtkDataSetAlgorithm.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkPassThroughFilter : vtkDataSetAlgorithm
    {
        /// <summary>
        /// After the downcast check, copies the native ANSI class name into a managed string.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr filter;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            filter = Module1.vtkPassThroughFilter_SafeDownCast(gCHandlePointer);
            if (filter == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(filter);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// The native call makes a new object of the same class, and it is wrapped with bConst
        /// false as a distinct managed instance.
        /// </summary>
        public vtkPassThroughFilter NewInstance()
        {
            IntPtr filter;
            IntPtr filter2;
            IntPtr gCHandlePointer = this.m_instance;
            filter = Module1.vtkPassThroughFilter_SafeDownCast(gCHandlePointer);
            if (filter == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            filter2 = Module1.vtkPassThroughFilter_NewInstance(filter);
            return new vtkPassThroughFilter(filter2, false);
        }

        /// <summary>
        /// Only the vtkObject step is checked and can throw. The narrowed pointer is wrapped as it
        /// comes back from the native downcast.
        /// </summary>
        public new static vtkPassThroughFilter SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr filter;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            filter = Module1.vtkPassThroughFilter_SafeDownCast(obj);
            return new vtkPassThroughFilter(filter, false);
        }

        /// <summary>
        /// flag becomes true only after the native pointer is stored. Any throw before that sends
        /// the wrapper to base.Dispose(true) in the finally.
        /// </summary>
        public vtkPassThroughFilter() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkPassThroughFilter_New();
                base.SetNativePointer(gCHandlePointer);
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkPassThroughFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkPassThroughFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// For disposing true, the call to the base is inside a finally so it is not skipped.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (!disposing)
            {
                base.Dispose(false);
            }
            else
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
        }
    }
}
