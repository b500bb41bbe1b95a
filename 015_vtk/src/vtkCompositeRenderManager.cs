/*
 * Wraps a native vtkCompositeRenderManager object for managed callers. Each instance method first
 * converts the stored pointer m_instance through Module1.wh and throws ApplicationException when
 * that gives zero. It then hands the typed pointer to one more Module1 call. Native pointers that
 * come back are wrapped in new managed objects built with bConst false, and native strings are
 * copied out with Marshal.PtrToStringAnsi. The parameterless constructor stores the pointer from
 * Module1.wj through SetNativePointer and disposes itself if that step throws.
 */
namespace vtk {
    public class vtkCompositeRenderManager : vtkParallelRenderManager {
        /// <summary>
        /// This method is not virtual, so the static type of the reference decides whether this
        /// method or vtkParallelRenderManager.GetClassName runs.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkCompositeRenderManager* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            a = global::Module1.wh((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // PtrToStringAnsi copies the characters up to the first zero byte into a new managed
            // string; a zero pointer gives null.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkCompositeRenderManager NewInstance() {
            global::vtkCompositeRenderManager* a;
            nint c;
            global::vtkCompositeRenderManager* f;
            System.IntPtr o = m_instance;
            a = global::Module1.wh((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wi(a);
            c = new System.IntPtr((void*)f);
            // The new wrapper goes through the (native, bConst) constructor with bConst false, as
            // the SafeDownCast result does.
            return new vtkCompositeRenderManager(c, false);
        }
        /// <summary>
        /// A null o fails on GetNativePointer. A pointer of the wrong native class returns
        /// null.
        /// </summary>
        public static unsafe vtkCompositeRenderManager SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkCompositeRenderManager* f;
            System.IntPtr t = ((vtkObjectBase)o).GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            // A zero from hu throws here, while a zero from wh below is reported by the null
            // return instead.
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wh((global::vtkObjectBase*)a);
            if (!(0 != (nint)f)) {
                return null;
            }
            c = new System.IntPtr((void*)f);
            return new vtkCompositeRenderManager(c, false);
        }
        public unsafe void SetCompositer(vtkCompositer c) {
            global::vtkCompositeRenderManager* a;
            global::vtkCompositer* f;
            System.IntPtr o;
            // The compositer is converted before m_instance is read. A null c throws
            // NullReferenceException, and a zero from ka throws before this object is checked.
            System.IntPtr t = ((vtkObjectBase)c).GetNativePointer();
            f = global::Module1.ka((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)f)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            o = m_instance;
            a = global::Module1.wh((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Both pointers reaching wk have passed a zero check.
            global::Module1.wk(a, f);
        }
        public unsafe vtkCompositeRenderManager() : base(false) {
            bool c = false;
            try {
                nint a = new System.IntPtr((void*)global::Module1.wj());
                SetNativePointer(a);
                // c turns true only after SetNativePointer returns, so an exception from wj or
                // SetNativePointer leaves it false.
                c = true;
            }
            finally {
                // On that path base.Dispose(true) runs and the exception still propagates, since
                // there is no catch block.
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        public vtkCompositeRenderManager([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// Calls no Module1 function in its own body; NewInstance and SafeDownCast build their
        /// results here with bConst false.
        /// </summary>
        public vtkCompositeRenderManager(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // Both branches forward the same disposing flag to vtkParallelRenderManager.Dispose,
            // which runs DisposeManaged only when disposing is true.
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
