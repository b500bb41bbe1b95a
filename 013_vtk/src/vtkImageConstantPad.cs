/*
 * Exposes a native vtkImageConstantPad object, held in m_instance, as a managed subclass of
 * vtkImagePadFilter. GetClassName and NewInstance pass m_instance through Module1.qm and throw
 * ApplicationException on null before calling kp or qn. SafeDownCast applies Module1.jy to another
 * object's pointer, checks that for null, and then applies qm. The output-extent members come from
 * vtkImagePadFilter unchanged, and the parameterless constructor takes its pointer from
 * Module1.qo.
 */
namespace vtk
{
    public class vtkImageConstantPad : vtkImagePadFilter
    {
        /// <summary>
        /// Declared new, not override, so a call through a vtkImagePadFilter-typed reference runs
        /// the base version, which goes through Module1.acj instead of qm.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkImageConstantPad* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.qm((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageConstantPad NewInstance()
        {
            global::vtkImageConstantPad* native;
            System.IntPtr instancePointer;
            global::vtkImageConstantPad* instance;
            {
                native = Module1.qm((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The qn result is wrapped as it is; only the earlier qm result is checked for
                // null.
                instance = Module1.qn(native);
                instancePointer = new System.IntPtr(instance);
            }
            return new vtkImageConstantPad(instancePointer, false);
        }

        public static unsafe vtkImageConstantPad SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageConstantPad* native;
            {
                // The null test covers the jy step alone; the qm result below is passed to the
                // constructor unchecked.
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                native = Module1.qm((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageConstantPad(castPointer, false);
        }

        public unsafe vtkImageConstantPad() : base(false)
        {
            bool constructed = false;
            try
            {
                // If qo or SetNativePointer throws, the finally block calls base.Dispose(true)
                // because constructed was never set to true.
                this.SetNativePointer(new System.IntPtr(Module1.qo()));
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

        public vtkImageConstantPad([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImageConstantPad(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // Managed disposal always ends in base.Dispose(true) through the finally block;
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
