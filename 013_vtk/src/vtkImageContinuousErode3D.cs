/*
 * Exposes a native vtkImageContinuousErode3D object through m_instance as a managed subclass of
 * vtkImageSpatialAlgorithm, with a three-value kernel-size setter alongside the usual wrapper
 * members. Every public instance method passes m_instance through Module1.qt and throws
 * ApplicationException if that gives null, then makes one further Module1 call: kp, qu or qw.
 * SafeDownCast runs another object's pointer through jy, checks that result for null, and then
 * applies qt. The parameterless constructor obtains its pointer from Module1.qv.
 */
namespace vtk
{
    public class vtkImageContinuousErode3D : vtkImageSpatialAlgorithm
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageContinuousErode3D* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.qt((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            // The returned string is a managed copy of the bytes up to the first zero byte; a zero
            // pointer gives null.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageContinuousErode3D NewInstance()
        {
            global::vtkImageContinuousErode3D* native;
            System.IntPtr instancePointer;
            global::vtkImageContinuousErode3D* instance;
            {
                native = Module1.qt((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                instance = Module1.qu(native);
                instancePointer = new System.IntPtr(instance);
            }
            // The qu pointer is not checked before wrapping; false is passed as the second
            // constructor argument, as in SafeDownCast.
            return new vtkImageContinuousErode3D(instancePointer, false);
        }

        public static unsafe vtkImageContinuousErode3D SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageContinuousErode3D* native;
            {
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The second step is not null-checked; a null from qt is handed to the constructor
                // as is.
                native = Module1.qt((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageContinuousErode3D(castPointer, false);
        }

        public unsafe void SetKernelSize(int size0, int size1, int size2)
        {
            global::vtkImageContinuousErode3D* native;
            {
                native = Module1.qt((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // size0, size1 and size2 reach qw unchanged and in that order; this wrapper does
                // not check their range.
                Module1.qw(native, size0, size1, size2);
            }
        }

        public unsafe vtkImageContinuousErode3D() : base(false)
        {
            bool constructed = false;
            try
            {
                // If qv or SetNativePointer throws, constructed stays false, and the finally block
                // runs base.Dispose(true) before the exception propagates.
                this.SetNativePointer(new System.IntPtr(Module1.qv()));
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

        public vtkImageContinuousErode3D([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImageContinuousErode3D(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // The finally block guarantees base.Dispose(true) on the managed path; the other
            // branch forwards false.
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
