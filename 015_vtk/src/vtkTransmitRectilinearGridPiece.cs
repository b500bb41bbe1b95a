/*
 * Wraps a native vtkTransmitRectilinearGridPiece, a vtkRectilinearGridAlgorithm subclass, and adds
 * no settings of its own. GetClassName and NewInstance convert m_instance through Module1.vs and
 * throw ApplicationException on zero before one more Module1 call. NewInstance and SafeDownCast
 * wrap the native pointers they get in new objects with bConst false. The parameterless
 * constructor stores the pointer from Module1.vu.
 */
namespace vtk {
    public class vtkTransmitRectilinearGridPiece : vtkRectilinearGridAlgorithm {
        public unsafe string GetClassName() {
            global::vtkTransmitRectilinearGridPiece* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            a = global::Module1.vs((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // A zero pointer from ie makes PtrToStringAnsi return null rather than an empty
            // string.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkTransmitRectilinearGridPiece NewInstance() {
            global::vtkTransmitRectilinearGridPiece* a;
            nint c;
            global::vtkTransmitRectilinearGridPiece* f;
            System.IntPtr o = m_instance;
            a = global::Module1.vs((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.vt(a);
            c = new System.IntPtr((void*)f);
            // Each call builds a separate managed wrapper through the (native, bConst)
            // constructor.
            return new vtkTransmitRectilinearGridPiece(c, false);
        }
        public static unsafe vtkTransmitRectilinearGridPiece SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkTransmitRectilinearGridPiece* f;
            // A null o throws NullReferenceException here, before hu is called.
            System.IntPtr t = o.GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.vs((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            return new vtkTransmitRectilinearGridPiece(c, false);
        }
        public unsafe vtkTransmitRectilinearGridPiece() : base(false) {
            bool c = false;
            try {
                nint a = new System.IntPtr((void*)global::Module1.vu());
                // If vu or SetNativePointer throws, c is still false and the finally block
                // disposes this wrapper before the exception leaves the constructor.
                SetNativePointer(a);
                c = true;
            }
            finally {
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// MarshalAs U1 marshals donothing as one byte; the value goes to the base constructor
        /// unchanged.
        /// </summary>
        public vtkTransmitRectilinearGridPiece([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        public vtkTransmitRectilinearGridPiece(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // Both branches pass the same flag on, so this override changes nothing about
            // disposal.
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
