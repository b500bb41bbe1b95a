/*
 * Wraps a native vtkTransmitUnstructuredGridPiece and, over vtkUnstructuredGridAlgorithm, adds
 * only class identity, creation, casting and disposal. The instance methods convert m_instance
 * through Module1.vy and stop with ApplicationException on a zero result before calling Module1
 * again. Every new wrapper produced here, from NewInstance or SafeDownCast, is built with bConst
 * false. The parameterless constructor takes its pointer from Module1.wa.
 */
namespace vtk {
    public class vtkTransmitUnstructuredGridPiece : vtkUnstructuredGridAlgorithm {
        public unsafe string GetClassName() {
            global::vtkTransmitUnstructuredGridPiece* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            // vy is applied to m_instance on every call; nothing from it is kept between calls.
            a = global::Module1.vy((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // PtrToStringAnsi copies the bytes into a managed string, so later changes to the
            // native buffer do not affect the returned value.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkTransmitUnstructuredGridPiece NewInstance() {
            global::vtkTransmitUnstructuredGridPiece* a;
            nint c;
            global::vtkTransmitUnstructuredGridPiece* f;
            System.IntPtr o = m_instance;
            a = global::Module1.vy((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.vz(a);
            c = new System.IntPtr((void*)f);
            return new vtkTransmitUnstructuredGridPiece(c, false);
        }
        public static unsafe vtkTransmitUnstructuredGridPiece SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkTransmitUnstructuredGridPiece* f;
            // A null o fails here with NullReferenceException before hu runs.
            System.IntPtr t = ((vtkObjectBase)o).GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.vy((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            return new vtkTransmitUnstructuredGridPiece(c, false);
        }
        public unsafe vtkTransmitUnstructuredGridPiece() : base(false) {
            bool c = false;
            try {
                // Module1.wa is called inside the try, so its exceptions also reach the cleanup in
                // the finally block.
                nint a = new System.IntPtr((void*)global::Module1.wa());
                SetNativePointer(a);
                c = true;
            }
            finally {
                // Reached only when c is still false, that is when wa or SetNativePointer threw;
                // the exception then continues to the caller.
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        public vtkTransmitUnstructuredGridPiece([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// No Module1 call is made in this body; the pointer and bConst go straight to the base
        /// constructor.
        /// </summary>
        public vtkTransmitUnstructuredGridPiece(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // The same flag is forwarded in both branches.
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
