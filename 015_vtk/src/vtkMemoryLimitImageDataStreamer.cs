/*
 * Forwards calls from a managed class derived from vtkImageDataStreamer to its native object. Each
 * method checks m_instance with Module1.vtkMemoryLimitImageDataStreamer_SafeDownCast, throws
 * ApplicationException on IntPtr.Zero, and then makes a single native call. Instances come from
 * the default constructor, which creates the native object, or from constructors that pass a flag
 * or a pointer to vtkImageDataStreamer. Dispose defers all cleanup to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkMemoryLimitImageDataStreamer : vtkImageDataStreamer
    {
        /// <summary>
        /// After the downcast check, returns the native class name copied into a managed string by
        /// Marshal.PtrToStringAnsi.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr streamer;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            streamer = Module1.vtkMemoryLimitImageDataStreamer_SafeDownCast(gCHandlePointer);
            if (streamer == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(streamer);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// Not marked new, so it sits beside any inherited NewInstance. It wraps the native object
        /// made by vtkMemoryLimitImageDataStreamer_NewInstance with bConst false.
        /// </summary>
        public vtkMemoryLimitImageDataStreamer NewInstance()
        {
            IntPtr streamer;
            IntPtr streamer2;
            IntPtr gCHandlePointer = this.m_instance;
            streamer = Module1.vtkMemoryLimitImageDataStreamer_SafeDownCast(gCHandlePointer);
            if (streamer == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            streamer2 = Module1.vtkMemoryLimitImageDataStreamer_NewInstance(streamer);
            return new vtkMemoryLimitImageDataStreamer(streamer2, false);
        }

        /// <summary>
        /// The vtkObject downcast must succeed or ApplicationException is thrown. The pointer
        /// narrowed to this class is then wrapped without further checks here.
        /// </summary>
        public new static vtkMemoryLimitImageDataStreamer SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr streamer;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            streamer = Module1.vtkMemoryLimitImageDataStreamer_SafeDownCast(obj);
            return new vtkMemoryLimitImageDataStreamer(streamer, false);
        }

        /// <summary>
        /// base(false) runs first. The native object is made afterwards, and if that step or
        /// SetNativePointer throws, the finally disposes this wrapper because flag was never set.
        /// </summary>
        public vtkMemoryLimitImageDataStreamer() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkMemoryLimitImageDataStreamer_New();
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

        public vtkMemoryLimitImageDataStreamer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkMemoryLimitImageDataStreamer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// disposing false forwards as is. disposing true calls the base from a finally so its
        /// cleanup runs whatever the try block does.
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
