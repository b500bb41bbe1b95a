/*
 * Makes a native vtkImageCityBlockDistance object, reached through m_instance, usable from managed
 * code as a subclass of vtkImageDecomposeFilter. GetClassName and NewInstance both start by
 * passing m_instance through Module1.py and throwing ApplicationException when that gives null,
 * and only then make their second Module1 call. SafeDownCast has the same two-step shape but
 * starts from the argument's native pointer via Module1.jy. The parameterless constructor takes
 * its native pointer from Module1.qa, the other two constructors only forward to the base class,
 * and disposal adds no cleanup of its own.
 */
namespace vtk
{
    public class vtkImageCityBlockDistance : vtkImageDecomposeFilter
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageCityBlockDistance* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                // The check comes before kp, so a null from py stops here with an exception
                // instead of reaching the second native call.
                native = Module1.py((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            // PtrToStringAnsi copies the bytes up to the first zero byte into a new managed
            // string; a zero pointer from kp gives null rather than an exception.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageCityBlockDistance NewInstance()
        {
            global::vtkImageCityBlockDistance* native;
            System.IntPtr instancePointer;
            global::vtkImageCityBlockDistance* instance;
            {
                native = Module1.py((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                instance = Module1.pz(native);
                instancePointer = new System.IntPtr(instance);
            }
            return new vtkImageCityBlockDistance(instancePointer, false);
        }

        public static unsafe vtkImageCityBlockDistance SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageCityBlockDistance* native;
            {
                // Only the jy result is tested for null; py is then applied to it, and that result
                // is wrapped without a further check.
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                native = Module1.py((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageCityBlockDistance(castPointer, false);
        }

        public unsafe vtkImageCityBlockDistance() : base(false)
        {
            bool constructed = false;
            try
            {
                // If qa or SetNativePointer throws, constructed is still false, so the finally
                // block runs base.Dispose(true) before the exception leaves the constructor.
                this.SetNativePointer(new System.IntPtr(Module1.qa()));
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

        public vtkImageCityBlockDistance([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImageCityBlockDistance(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // The finally block makes base.Dispose(true) run whatever the try block does; when
            // disposing is false, false is forwarded unchanged.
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
