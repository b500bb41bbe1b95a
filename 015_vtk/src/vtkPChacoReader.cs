/*
 * Wraps a native reader as a managed subclass of vtkChacoReader and adds SetController, which
 * takes a vtkMultiProcessController. Members narrow m_instance with
 * Module1.vtkPChacoReader_SafeDownCast and throw ApplicationException on IntPtr.Zero before any
 * native call. SafeDownCast returns null when the object is not this class. SetController needs
 * both its argument and this object to pass their downcasts before it forwards the pair.
 * Construction and disposal use the same base-class pattern as the other wrappers.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkPChacoReader : vtkChacoReader
    {
        /// <summary>
        /// Hides the vtkChacoReader version. The name is copied from the native ANSI string after
        /// the downcast check.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr reader;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            reader = Module1.vtkPChacoReader_SafeDownCast(gCHandlePointer);
            if (reader == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(reader);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// Hides the base NewInstance and returns the new native object wrapped with bConst false.
        /// </summary>
        public new vtkPChacoReader NewInstance()
        {
            IntPtr reader;
            IntPtr reader2;
            IntPtr gCHandlePointer = this.m_instance;
            reader = Module1.vtkPChacoReader_SafeDownCast(gCHandlePointer);
            if (reader == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            reader2 = Module1.vtkPChacoReader_NewInstance(reader);
            return new vtkPChacoReader(reader2, false);
        }

        /// <summary>
        /// A failed vtkObject downcast throws, while a failed downcast to this class returns null.
        /// For example, a plain vtkChacoReader passes the first step and yields null here.
        /// </summary>
        public new static vtkPChacoReader SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr reader;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            reader = Module1.vtkPChacoReader_SafeDownCast(obj);
            if (reader == IntPtr.Zero)
            {
                return null;
            }
            return new vtkPChacoReader(reader, false);
        }

        /// <summary>
        /// The controller is checked before this object, so a wrong controller throws before
        /// m_instance is looked at. The native setter is called only when both pointers are
        /// non-zero. A null c fails at GetNativePointer.
        /// </summary>
        public void SetController(vtkMultiProcessController c)
        {
            IntPtr controller;
            IntPtr reader;
            IntPtr gCHandlePointer = c.GetNativePointer();
            controller = Module1.vtkMultiProcessController_SafeDownCast(gCHandlePointer);
            if (controller == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // gCHandlePointer is reused here for this object's own handle after it held the
            // controller's.
            gCHandlePointer = this.m_instance;
            reader = Module1.vtkPChacoReader_SafeDownCast(gCHandlePointer);
            if (reader == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkPChacoReader_SetController(reader, controller);
        }

        /// <summary>
        /// If _New or SetNativePointer throws, flag is still false and the finally disposes the
        /// wrapper.
        /// </summary>
        public vtkPChacoReader() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkPChacoReader_New();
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

        public vtkPChacoReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkPChacoReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// With disposing true, the base dispose is reached through a finally, so an exception in
        /// the try block cannot skip it.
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
