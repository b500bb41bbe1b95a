/*
 * Exposes a native vtkImageCorrelation object through m_instance as a managed subclass of
 * vtkThreadedImageAlgorithm, with no members beyond the common wrapper set. GetClassName and
 * NewInstance pass m_instance through Module1.rg, throw ApplicationException if that gives null,
 * and then call kp or rh. SafeDownCast runs another object's pointer through jy, rejects a null
 * there, and then applies rg. The parameterless constructor takes its native pointer from
 * Module1.ri.
 */
namespace vtk
{
    public class vtkImageCorrelation : vtkThreadedImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageCorrelation* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                // Every instance method here opens with this rg step and null check, so no further
                // native call is made once it gives null.
                native = Module1.rg((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageCorrelation NewInstance()
        {
            global::vtkImageCorrelation* native;
            System.IntPtr instancePointer;
            global::vtkImageCorrelation* instance;
            {
                native = Module1.rg((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                instance = Module1.rh(native);
                instancePointer = new System.IntPtr(instance);
            }
            return new vtkImageCorrelation(instancePointer, false);
        }

        public static unsafe vtkImageCorrelation SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageCorrelation* native;
            {
                // This static method reads only the argument's pointer, never m_instance, and
                // checks the jy result alone for null.
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                native = Module1.rg((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageCorrelation(castPointer, false);
        }

        public unsafe vtkImageCorrelation() : base(false)
        {
            bool constructed = false;
            try
            {
                // If ri or SetNativePointer throws, constructed remains false, and the finally
                // block calls base.Dispose(true) before the exception leaves.
                this.SetNativePointer(new System.IntPtr(Module1.ri()));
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

        public vtkImageCorrelation([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Both the native pointer and bConst pass straight to the base constructor, with no
        /// Module1 call.
        /// </summary>
        public vtkImageCorrelation(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // On the managed path the finally block ensures base.Dispose(true); on the other path
            // false goes to the base unchanged.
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
