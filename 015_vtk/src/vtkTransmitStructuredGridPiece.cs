/*
 * Wraps a native vtkTransmitStructuredGridPiece on top of vtkStructuredGridAlgorithm without
 * adding settings. Instance methods check m_instance through Module1.vv, throw
 * ApplicationException when it yields zero and then make one more Module1 call; SafeDownCast
 * starts from Module1.hu instead. Results that are native pointers come back in new wrappers built
 * with bConst false. The parameterless constructor stores the pointer from Module1.vx.
 */
namespace vtk {
    public class vtkTransmitStructuredGridPiece : vtkStructuredGridAlgorithm {
        public unsafe string GetClassName() {
            global::vtkTransmitStructuredGridPiece* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            a = global::Module1.vv((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // The string is copied out of native memory up to its first zero byte; a zero pointer
            // gives null.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkTransmitStructuredGridPiece NewInstance() {
            global::vtkTransmitStructuredGridPiece* a;
            nint c;
            global::vtkTransmitStructuredGridPiece* f;
            System.IntPtr o = m_instance;
            a = global::Module1.vv((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.vw(a);
            c = new System.IntPtr((void*)f);
            // The wrapper is created with bConst false, the same flag SafeDownCast uses.
            return new vtkTransmitStructuredGridPiece(c, false);
        }
        public static unsafe vtkTransmitStructuredGridPiece SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkTransmitStructuredGridPiece* f;
            // The cast to vtkObjectBase picks that type's GetNativePointer; a null o throws
            // NullReferenceException before any native call.
            System.IntPtr t = ((vtkObjectBase)o).GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.vv((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            return new vtkTransmitStructuredGridPiece(c, false);
        }
        public unsafe vtkTransmitStructuredGridPiece() : base(false) {
            bool c = false;
            try {
                nint a = new System.IntPtr((void*)global::Module1.vx());
                SetNativePointer(a);
                // c is set only once SetNativePointer has returned, so any earlier throw leads to
                // base.Dispose(true) in the finally block.
                c = true;
            }
            finally {
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        public vtkTransmitStructuredGridPiece([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// Takes an existing native pointer; NewInstance and SafeDownCast build their results here.
        /// </summary>
        public vtkTransmitStructuredGridPiece(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // Either branch forwards the same flag, so both Dispose(true) and Dispose(false) reach
            // the base class unchanged.
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
