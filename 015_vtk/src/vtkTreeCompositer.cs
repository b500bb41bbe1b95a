/*
 * Wraps a native vtkTreeCompositer, a vtkCompositer subclass, so an instance can be handed to
 * vtkCompositeRenderManager.SetCompositer, which checks it through Module1.ka. Its own methods
 * check m_instance through Module1.xd and throw ApplicationException on zero. NewInstance and
 * SafeDownCast return new wrappers with bConst false, and the parameterless constructor stores the
 * pointer from Module1.xf.
 */
namespace vtk {
    public class vtkTreeCompositer : vtkCompositer {
        /// <summary>
        /// This method is not virtual, so the static type of the reference decides which
        /// GetClassName runs.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkTreeCompositer* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            a = global::Module1.xd((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // A zero pointer from ie yields null.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkTreeCompositer NewInstance() {
            global::vtkTreeCompositer* a;
            nint c;
            global::vtkTreeCompositer* f;
            System.IntPtr o = m_instance;
            a = global::Module1.xd((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.xe(a);
            c = new System.IntPtr((void*)f);
            return new vtkTreeCompositer(c, false);
        }
        public static unsafe vtkTreeCompositer SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkTreeCompositer* f;
            // A null o throws NullReferenceException at this call.
            System.IntPtr t = ((vtkObjectBase)o).GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.xd((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            return new vtkTreeCompositer(c, false);
        }
        public unsafe vtkTreeCompositer() : base(false) {
            bool c = false;
            try {
                nint a = new System.IntPtr((void*)global::Module1.xf());
                SetNativePointer(a);
                // c is set after SetNativePointer, so a throw from xf or SetNativePointer leaves
                // it false and triggers base.Dispose(true).
                c = true;
            }
            finally {
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        public vtkTreeCompositer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// NewInstance and SafeDownCast use this constructor to wrap pointers they already hold.
        /// </summary>
        public vtkTreeCompositer(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // Forwards the same flag either way.
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
