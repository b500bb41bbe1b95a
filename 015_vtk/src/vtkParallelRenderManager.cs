/*
 * Wraps a native vtkParallelRenderManager and is the base of vtkCompositeRenderManager. Instance
 * methods convert m_instance through Module1.ws and throw ApplicationException on zero, then
 * forward their arguments unchanged to one further Module1 call. Two static members need no
 * instance: the setter passes its bool to Module1.wu, and the getter reads a byte at Module1.fp
 * directly. Dispose(true) runs the empty DisposeManaged hook before handing off to vtkObject.
 */
namespace vtk {
    public class vtkParallelRenderManager : vtkObject {
        public unsafe string GetClassName() {
            global::vtkParallelRenderManager* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            a = global::Module1.ws((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // If ie gives a zero pointer, the result is null rather than an empty string.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        /// <summary>
        /// This method is not virtual. A vtkCompositeRenderManager seen through a
        /// vtkParallelRenderManager reference runs this method, and the result is wrapped as the
        /// base type.
        /// </summary>
        public unsafe vtkParallelRenderManager NewInstance() {
            global::vtkParallelRenderManager* a;
            nint c;
            global::vtkParallelRenderManager* f;
            System.IntPtr o = m_instance;
            a = global::Module1.ws((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wt(a);
            c = new System.IntPtr((void*)f);
            return new vtkParallelRenderManager(c, false);
        }
        /// <summary>
        /// Static, so it needs no constructed object; MarshalAs U1 marshals val as a single byte.
        /// </summary>
        public static void SetDefaultRenderEventPropagation([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool val) {
            global::Module1.wu(val);
        }
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
        public static unsafe bool GetDefaultRenderEventPropagation() {
            // Any nonzero byte counts as true: 0 gives false, while 1 or 255 both give true.
            return *(byte*)global::Module1.fp != 0;
        }
        public unsafe void SetMagnifyImageMethodToNearest() {
            global::vtkParallelRenderManager* a;
            System.IntPtr c = m_instance;
            a = global::Module1.ws((global::vtkObjectBase*)c.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The method choice is fixed by the call made, wv here and ww in
            // SetMagnifyImageMethodToLinear; neither call takes an argument.
            global::Module1.wv(a);
        }
        public unsafe void SetMagnifyImageMethodToLinear() {
            global::vtkParallelRenderManager* a;
            System.IntPtr c = m_instance;
            a = global::Module1.ws((global::vtkObjectBase*)c.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ww(a);
        }
        public unsafe void TileWindows(int xsize, int ysize, int nColumns) {
            global::vtkParallelRenderManager* a;
            System.IntPtr c = m_instance;
            a = global::Module1.ws((global::vtkObjectBase*)c.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // xsize, ysize and nColumns reach xc unchanged. Managed code checks no range, so zero
            // or negative values pass through as given.
            global::Module1.xc(a, xsize, ysize, nColumns);
        }
        public unsafe vtkParallelRenderManager() : base(false) {
            bool c = false;
            try {
                nint a = new System.IntPtr((void*)global::Module1.jt());
                // The pointer from jt is stored before the flag is set, so a throw from either
                // call leaves c false and triggers the base disposal below.
                SetNativePointer(a);
                c = true;
            }
            finally {
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        public vtkParallelRenderManager([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        public vtkParallelRenderManager(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        /// <summary>
        /// Empty hook. Code placed here runs on Dispose(true) before the base class disposes, and
        /// never on Dispose(false).
        /// </summary>
        private void DisposeManaged() {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                // The try/finally makes base.Dispose(true) run even if DisposeManaged throws.
                try {
                    DisposeManaged();
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
