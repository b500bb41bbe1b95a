/*
 * Wraps a native vtkXMLPHierarchicalBoxDataWriter on top of vtkXMLHierarchicalBoxDataWriter and
 * exposes no writer settings of its own. GetClassName and NewInstance convert m_instance through
 * Module1.wb and throw ApplicationException on zero, then make one further Module1 call.
 * NewInstance and SafeDownCast hand back new wrappers built with bConst false. The parameterless
 * constructor stores the pointer from Module1.wd and disposes itself if that fails.
 */
namespace vtk {
    public class vtkXMLPHierarchicalBoxDataWriter : vtkXMLHierarchicalBoxDataWriter {
        public unsafe string GetClassName() {
            global::vtkXMLPHierarchicalBoxDataWriter* a;
            nint c;
            sbyte* f;
            System.IntPtr o = m_instance;
            a = global::Module1.wb((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.ie((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            // PtrToStringAnsi stops at the first zero byte and returns null for a zero pointer.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(c);
        }
        public unsafe vtkXMLPHierarchicalBoxDataWriter NewInstance() {
            global::vtkXMLPHierarchicalBoxDataWriter* a;
            nint c;
            global::vtkXMLPHierarchicalBoxDataWriter* f;
            System.IntPtr o = m_instance;
            a = global::Module1.wb((global::vtkObjectBase*)o.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wc(a);
            c = new System.IntPtr((void*)f);
            // Calling this twice gives two distinct managed objects.
            return new vtkXMLPHierarchicalBoxDataWriter(c, false);
        }
        public static unsafe vtkXMLPHierarchicalBoxDataWriter SafeDownCast(vtkObject o) {
            global::vtkObject* a;
            nint c;
            global::vtkXMLPHierarchicalBoxDataWriter* f;
            // A null o throws NullReferenceException before hu is reached.
            System.IntPtr t = ((vtkObjectBase)o).GetNativePointer();
            a = global::Module1.hu((global::vtkObjectBase*)t.ToPointer());
            if (!(0 != (nint)a)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            f = global::Module1.wb((global::vtkObjectBase*)a);
            c = new System.IntPtr((void*)f);
            return new vtkXMLPHierarchicalBoxDataWriter(c, false);
        }
        public unsafe vtkXMLPHierarchicalBoxDataWriter() : base(false) {
            bool c = false;
            try {
                nint a = new System.IntPtr((void*)global::Module1.wd());
                // The flag below is set only after this call returns.
                SetNativePointer(a);
                c = true;
            }
            finally {
                if (!c) {
                    // This runs only on the failure path. Because there is no catch, the original
                    // exception still reaches the caller after disposal.
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// donothing passes unchanged to the base constructor, marshalled as one byte by MarshalAs
        /// U1.
        /// </summary>
        public vtkXMLPHierarchicalBoxDataWriter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        public vtkXMLPHierarchicalBoxDataWriter(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // Both branches pass the flag through unchanged.
            if (disposing) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
