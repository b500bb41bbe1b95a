/*
 * Exposes a native vtkImageConvolve object, held in m_instance, as a managed subclass of
 * vtkThreadedImageAlgorithm with only the common wrapper members. GetClassName and NewInstance
 * pass m_instance through Module1.qx and throw ApplicationException on null, then call kp or qy.
 * SafeDownCast starts from another object's pointer, applies jy with a null check, and then
 * applies qx. The parameterless constructor takes its pointer from Module1.qz.
 */
namespace vtk
{
    public class vtkImageConvolve : vtkThreadedImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageConvolve* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.qx((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            // PtrToStringAnsi turns a zero pointer into null and otherwise copies the bytes up to
            // the first zero byte.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageConvolve NewInstance()
        {
            global::vtkImageConvolve* native;
            System.IntPtr instancePointer;
            global::vtkImageConvolve* instance;
            {
                native = Module1.qx((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                instance = Module1.qy(native);
                instancePointer = new System.IntPtr(instance);
            }
            // No null test is applied to the qy result; the wrapper is built around whatever
            // pointer it returns.
            return new vtkImageConvolve(instancePointer, false);
        }

        public static unsafe vtkImageConvolve SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageConvolve* native;
            {
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only the jy result above is checked; the qx result is wrapped unchecked.
                native = Module1.qx((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageConvolve(castPointer, false);
        }

        public unsafe vtkImageConvolve() : base(false)
        {
            bool constructed = false;
            try
            {
                // A throw from qz or SetNativePointer leaves constructed false, so the finally
                // block disposes through the base before the exception escapes.
                this.SetNativePointer(new System.IntPtr(Module1.qz()));
                constructed = true;
            }
            finally
            {
                if (!(constructed))
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkImageConvolve([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// This constructor forwards the native pointer and bConst to the base without calling any
        /// Module1 function.
        /// </summary>
        public vtkImageConvolve(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // base.Dispose(true) sits in a finally so it runs whatever the try block does;
            // otherwise false is forwarded.
            if (disposing)
            {
                try
                {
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
