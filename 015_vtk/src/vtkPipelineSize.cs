/*
 * Wraps a native vtkPipelineSize whose two queries each return an unsigned int computed in native
 * code. Each query converts its object argument first, through Module1.wn or Module1.wo, and this
 * instance second, through Module1.wl. It throws ApplicationException when either gives zero, then
 * passes both pointers and its plain numbers to one native call. The other members repeat the
 * wrapper pattern: class name lookup, NewInstance, SafeDownCast and three constructors, plus a
 * Dispose that forwards to vtkObject.
 */
namespace vtk {
    public class vtkPipelineSize : vtkObject {
        public unsafe string GetClassName() {
            global::vtkPipelineSize* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            a = global::Module1.wl((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // A zero pointer from ie gives null; otherwise the characters are copied into a
            // managed string.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkPipelineSize NewInstance() {
            global::vtkPipelineSize* a;
            nint c;
            global::vtkPipelineSize* f;
            System.IntPtr o = m_instance;
            a = global::Module1.wl((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wm(a);
            c = new System.IntPtr((void*)f);
            return new vtkPipelineSize(c, false);
        }
        public static unsafe vtkPipelineSize SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkPipelineSize* f;
            // A null o throws NullReferenceException here, before any Module1 call.
            System.IntPtr t = ((vtkObjectBase)o).GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wl((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            return new vtkPipelineSize(c, false);
        }
        /// <summary>
        /// inputPort and connection are passed through without a range check in managed code, so
        /// negative values reach wq as given.
        /// </summary>
        public unsafe uint GetEstimatedSize(vtkAlgorithm input, int inputPort, int connection) {
            global::vtkPipelineSize* a;
            global::vtkAlgorithm* c;
            System.IntPtr f;
            // A null input throws NullReferenceException here, and a zero from wn throws before
            // m_instance is touched.
            System.IntPtr o = ((vtkObjectBase)input).GetNativePointer();
            c = global::Module1.wn((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)c)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = m_instance;
            a = global::Module1.wl((global::vtkObjectBase*)f.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.wq(a, c, inputPort, connection);
        }
        /// <summary>
        /// memoryLimit is unsigned, so negative limits cannot be passed; 0 reaches wr as is.
        /// </summary>
        public unsafe uint GetNumberOfSubPieces(uint memoryLimit, vtkPolyDataMapper mapper) {
            global::vtkPipelineSize* a;
            global::vtkPolyDataMapper* c;
            System.IntPtr f;
            System.IntPtr o = ((vtkObjectBase)mapper).GetNativePointer();
            // The mapper is checked through wo before this object is checked through wl, so a bad
            // mapper is reported first.
            c = global::Module1.wo((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)c)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = m_instance;
            a = global::Module1.wl((global::vtkObjectBase*)f.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.wr(a, memoryLimit, c);
        }
        public unsafe vtkPipelineSize() : base(false) {
            bool c = false;
            try {
                nint a = new System.IntPtr((void*)global::Module1.wp());
                // c stays false if wp or SetNativePointer throws, and the finally block then
                // disposes the half-built wrapper.
                SetNativePointer(a);
                c = true;
            }
            finally {
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        public vtkPipelineSize([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        public vtkPipelineSize(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        /// <summary>
        /// Both branches forward the same flag, so disposal is exactly that of vtkObject.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
