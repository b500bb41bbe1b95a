/*
 * Wraps a native vtkXMLPMultiBlockDataWriter over vtkXMLMultiBlockDataWriter, adding only class
 * identity, creation, casting and disposal. Instance methods check m_instance through Module1.we
 * and throw ApplicationException when the result is zero, then call one more Module1 function.
 * Pointers returned by native code are wrapped with bConst false, and the parameterless
 * constructor takes its pointer from Module1.wg.
 */
namespace vtk {
    public class vtkXMLPMultiBlockDataWriter : vtkXMLMultiBlockDataWriter {
        public unsafe string GetClassName() {
            global::vtkXMLPMultiBlockDataWriter* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            // The check repeats on every call; no converted pointer is kept between calls.
            a = global::Module1.we((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // The result is null when ie returns a zero pointer, otherwise a copy of the native
            // characters.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkXMLPMultiBlockDataWriter NewInstance() {
            global::vtkXMLPMultiBlockDataWriter* a;
            nint c;
            global::vtkXMLPMultiBlockDataWriter* f;
            System.IntPtr o = m_instance;
            a = global::Module1.we((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wf(a);
            c = new System.IntPtr((void*)f);
            return new vtkXMLPMultiBlockDataWriter(c, false);
        }
        public static unsafe vtkXMLPMultiBlockDataWriter SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkXMLPMultiBlockDataWriter* f;
            // A null o throws NullReferenceException here.
            System.IntPtr t = ((vtkObjectBase)o).GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.we((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            return new vtkXMLPMultiBlockDataWriter(c, false);
        }
        public unsafe vtkXMLPMultiBlockDataWriter() : base(false) {
            bool c = false;
            try {
                // If wg or SetNativePointer throws, c stays false and the finally block disposes
                // this wrapper before the exception propagates.
                nint a = new System.IntPtr((void*)global::Module1.wg());
                SetNativePointer(a);
                c = true;
            }
            finally {
                if (!c) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLPMultiBlockDataWriter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// Pairs a native pointer with bConst; NewInstance and SafeDownCast pass false.
        /// </summary>
        public vtkXMLPMultiBlockDataWriter(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // The same disposing flag reaches the base class in both branches.
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
