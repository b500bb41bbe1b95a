/*
 * Exposes a native threaded image algorithm through the vtkImageAlgorithm wrapper, offering the
 * class name, a new instance and construction. Both methods pass m_instance through Module1.cgm
 * and throw ApplicationException on a null result before calling further. Dispose passes straight
 * through to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkThreadedImageAlgorithm : vtkImageAlgorithm
    {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the native name into a managed string. The new modifier
        /// means it is chosen only when the static type is vtkThreadedImageAlgorithm.
        /// </summary>
        public new string GetClassName()
        {
            unsafe
            {
                global::vtkThreadedImageAlgorithm* arg0 = (global::vtkThreadedImageAlgorithm*)(m_instance.ToPointer());
                global::vtkThreadedImageAlgorithm* op;
                op = Module1.cgm((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret;
                ret = Module1.vo((global::vtkObjectBase*)(op));
                IntPtr ip = new IntPtr(ret);
                string ret2 = Marshal.PtrToStringAnsi(ip);
                return ret2;
            }
        }
        /// <summary>
        /// Wraps the pointer from Module1.cgn in a new vtkThreadedImageAlgorithm with bConst false.
        /// </summary>
        public new vtkThreadedImageAlgorithm NewInstance()
        {
            unsafe
            {
                global::vtkThreadedImageAlgorithm* arg0 = (global::vtkThreadedImageAlgorithm*)(m_instance.ToPointer());
                global::vtkThreadedImageAlgorithm* op;
                op = Module1.cgm((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkThreadedImageAlgorithm* ret;
                ret = Module1.cgn(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkThreadedImageAlgorithm(ip, false);
            }
        }

        /// <summary>
        /// If obtaining the pointer or SetNativePointer throws, success stays false and the finally
        /// block calls base.Dispose(true) before the exception propagates.
        /// </summary>
        public vtkThreadedImageAlgorithm()
            : base(false)
        {
            unsafe
            {
                bool success = false;
                try
                {
                    IntPtr form = new IntPtr(Module1.wc());
                    SetNativePointer(form);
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
        }
        public vtkThreadedImageAlgorithm(
            [MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer; NewInstance passes bConst false.
        /// </summary>
        public vtkThreadedImageAlgorithm(
            IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        private void ReleaseManagedResources()
        {
        }
        /// <summary>
        /// base.Dispose(true) sits in finally so it runs even if the try body throws; otherwise
        /// base.Dispose(false) is called directly.
        /// </summary>
        protected override void Dispose(
            [MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    {
                    }
                }

                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
