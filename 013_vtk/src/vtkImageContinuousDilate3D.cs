/*
 * Exposes a native vtkImageContinuousDilate3D object through m_instance as a managed subclass of
 * vtkImageSpatialAlgorithm, adding one three-value kernel-size setter to the usual wrapper
 * members. GetClassName, NewInstance and SetKernelSize each pass m_instance through Module1.qp and
 * throw ApplicationException on null before their own Module1 call. SafeDownCast goes from another
 * object's pointer through jy and then qp. The parameterless constructor takes its pointer from
 * Module1.qr, and Dispose only forwards to the base.
 */
namespace vtk
{
    public class vtkImageContinuousDilate3D : vtkImageSpatialAlgorithm
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageContinuousDilate3D* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.qp((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            // When kp returns a zero pointer, PtrToStringAnsi gives null, so callers may receive
            // null rather than an empty string.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageContinuousDilate3D NewInstance()
        {
            global::vtkImageContinuousDilate3D* native;
            System.IntPtr instancePointer;
            global::vtkImageContinuousDilate3D* instance;
            {
                native = Module1.qp((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                instance = Module1.qq(native);
                instancePointer = new System.IntPtr(instance);
            }
            return new vtkImageContinuousDilate3D(instancePointer, false);
        }

        public static unsafe vtkImageContinuousDilate3D SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageContinuousDilate3D* native;
            {
                // Only the jy result is null-checked; the qp result is wrapped whatever it is.
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                native = Module1.qp((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageContinuousDilate3D(castPointer, false);
        }

        public unsafe void SetKernelSize(int size0, int size1, int size2)
        {
            global::vtkImageContinuousDilate3D* native;
            {
                native = Module1.qp((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The three sizes go to qs in the order given, with no checks in this wrapper for
                // zero, negative or even values.
                Module1.qs(native, size0, size1, size2);
            }
        }

        public unsafe vtkImageContinuousDilate3D() : base(false)
        {
            bool constructed = false;
            try
            {
                // A throw from qr or SetNativePointer leaves constructed false, so the finally
                // block disposes through the base before the exception leaves.
                this.SetNativePointer(new System.IntPtr(Module1.qr()));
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

        /// <summary>
        /// This constructor and the (native, bConst) one only forward their arguments to the base
        /// and call no Module1 function themselves.
        /// </summary>
        public vtkImageContinuousDilate3D([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImageContinuousDilate3D(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // With disposing true, the finally block makes base.Dispose(true) run regardless of
            // the try block; otherwise false is passed on.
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
