/*
 * Exposes a native vtkImageCursor3D object through m_instance as a managed subclass of
 * vtkImageInPlaceFilter, offering only the common wrapper members. GetClassName and NewInstance
 * run m_instance through Module1.rj and throw ApplicationException on null before calling kp or
 * rk. SafeDownCast applies jy to another object's pointer, checks it for null, and then applies
 * rj. The parameterless constructor takes its pointer from Module1.rl, and disposal forwards to
 * the base.
 */
namespace vtk
{
    public class vtkImageCursor3D : vtkImageInPlaceFilter
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageCursor3D* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.rj((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            // A zero pointer from kp yields null; any other pointer is read up to its first zero
            // byte as ANSI text.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageCursor3D NewInstance()
        {
            global::vtkImageCursor3D* native;
            System.IntPtr instancePointer;
            global::vtkImageCursor3D* instance;
            {
                native = Module1.rj((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only the rj step is null-checked; the rk result is wrapped as returned.
                instance = Module1.rk(native);
                instancePointer = new System.IntPtr(instance);
            }
            return new vtkImageCursor3D(instancePointer, false);
        }

        public static unsafe vtkImageCursor3D SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageCursor3D* native;
            {
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                native = Module1.rj((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageCursor3D(castPointer, false);
        }

        public unsafe vtkImageCursor3D() : base(false)
        {
            bool constructed = false;
            try
            {
                // A throw from rl or SetNativePointer leaves constructed false, so the finally
                // block runs base.Dispose(true) before the exception propagates.
                this.SetNativePointer(new System.IntPtr(Module1.rl()));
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

        public vtkImageCursor3D([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImageCursor3D(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        /// <summary>
        /// base.Dispose(true) runs from a finally block whatever happens in the try; with disposing
        /// false, false is forwarded.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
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
