/*
 * Lets managed code drive a native vtkImageConnector object held in m_instance, deriving directly
 * from vtkObject. GetClassName, NewInstance and RemoveAllSeeds each begin by passing m_instance
 * through Module1.qh and throwing ApplicationException if that gives null, and only then call kp,
 * qi or qk on the result. SafeDownCast reaches the same qh step from another object's pointer
 * after Module1.jy. The parameterless constructor takes its pointer from Module1.qj, and the
 * remaining constructors and Dispose forward to the base class.
 */
namespace vtk
{
    public class vtkImageConnector : vtkObject
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageConnector* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.qh((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            // A zero pointer from kp yields null here; otherwise the bytes up to the first zero
            // byte become the returned string.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageConnector NewInstance()
        {
            global::vtkImageConnector* native;
            System.IntPtr instancePointer;
            global::vtkImageConnector* instance;
            {
                native = Module1.qh((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // NewInstance does not test the qi result; whatever pointer comes back is wrapped
                // with false as the second argument.
                instance = Module1.qi(native);
                instancePointer = new System.IntPtr(instance);
            }
            return new vtkImageConnector(instancePointer, false);
        }

        public static unsafe vtkImageConnector SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageConnector* native;
            {
                // The argument's own native pointer is the starting point, so this static method
                // never reads m_instance.
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                native = Module1.qh((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageConnector(castPointer, false);
        }

        public unsafe void RemoveAllSeeds()
        {
            global::vtkImageConnector* native;
            {
                native = Module1.qh((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // qk receives only the native pointer and nothing is returned, so this class keeps
                // no managed seed state that would need clearing alongside it.
                Module1.qk(native);
            }
        }

        public unsafe vtkImageConnector() : base(false)
        {
            bool constructed = false;
            try
            {
                // A throw from qj or SetNativePointer leaves constructed false, and the finally
                // block then disposes through the base before the exception escapes.
                this.SetNativePointer(new System.IntPtr(Module1.qj()));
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

        public vtkImageConnector([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImageConnector(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // The disposing branch wraps base.Dispose(true) in a finally so it runs regardless of
            // the try block; the other branch forwards false.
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
