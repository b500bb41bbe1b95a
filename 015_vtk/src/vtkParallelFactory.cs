/*
 * Gives managed access to a native object of a class derived from vtkObjectFactory. Each instance
 * method narrows m_instance with Module1.vtkParallelFactory_SafeDownCast and throws
 * ApplicationException when the result is IntPtr.Zero. SafeDownCast throws only when the object is
 * not a vtkObject, and returns null when it is some other vtkObject. The default constructor makes
 * the native object, and the other constructors pass a flag or an existing pointer to the base
 * class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkParallelFactory : vtkObjectFactory
    {
        /// <summary>
        /// Returns the native class name as a managed string once the downcast check passes.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr factory;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            factory = Module1.vtkParallelFactory_SafeDownCast(gCHandlePointer);
            if (factory == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(factory);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// Wraps the object from vtkParallelFactory_NewInstance with bConst false. It is not marked
        /// new, so it stands beside any base member of the same name.
        /// </summary>
        public vtkParallelFactory NewInstance()
        {
            IntPtr factory;
            IntPtr factory2;
            IntPtr gCHandlePointer = this.m_instance;
            factory = Module1.vtkParallelFactory_SafeDownCast(gCHandlePointer);
            if (factory == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            factory2 = Module1.vtkParallelFactory_NewInstance(factory);
            return new vtkParallelFactory(factory2, false);
        }

        /// <summary>
        /// The conditional return maps IntPtr.Zero to null and any other pointer to a new wrapper,
        /// so a vtkObject of another class gives null, not an exception.
        /// </summary>
        public new static vtkParallelFactory SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr factory;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            factory = Module1.vtkParallelFactory_SafeDownCast(obj);
            return factory == IntPtr.Zero ? null : new vtkParallelFactory(factory, false);
        }

        /// <summary>
        /// Until flag is set, a throw from _New or SetNativePointer sends the wrapper to
        /// base.Dispose(true) in the finally.
        /// </summary>
        public vtkParallelFactory() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkParallelFactory_New();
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

        public vtkParallelFactory([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkParallelFactory(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// The base dispose runs from a finally when disposing is true, so the try block cannot
        /// skip it.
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
