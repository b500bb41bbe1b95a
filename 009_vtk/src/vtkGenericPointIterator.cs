/*
 * Wraps a native generic point iterator in the same way as vtkGenericCellIterator. Module1.asw
 * converts m_instance to the native type, a zero result throws ApplicationException, and the
 * converted pointer goes to one Module1 call. Only class-name lookup and creation of a new
 * instance are exposed.
 */
namespace vtk {
    public class vtkGenericPointIterator : vtkObject {
        public unsafe string GetClassName() {
            global::vtkGenericPointIterator* tmp;
            nint nat;
            sbyte* r;
            nint ip = this.m_instance;
            // asw is this class's conversion; both methods test its result against zero before any
            // further native call.
            tmp = global::Module1.asw((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.vo((global::vtkObjectBase*)tmp);
            nat = (nint)r;
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nat);
        }

        public unsafe vtkGenericPointIterator NewInstance() {
            global::vtkGenericPointIterator* tmp;
            nint nat;
            global::vtkGenericPointIterator* r;
            nint ip = this.m_instance;
            tmp = global::Module1.asw((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from awu is wrapped with bConst false without a zero test, so a zero
            // result still produces a wrapper.
            r = global::Module1.awu(tmp);
            nat = (nint)r;
            return new vtkGenericPointIterator(nat, false);
        }

        /// <summary>
        /// b is set only after SetNativePointer returns, so a throw while getting or storing the
        /// native pointer makes the finally call base.Dispose(true) before the exception leaves.
        /// </summary>
        public unsafe vtkGenericPointIterator() : base(false) {
            var b = false;
            try {
                var r = global::Module1.vm();
                var ptr = (nint)r;
                base.SetNativePointer(ptr);
                b = true;
            }

            finally {
                if (!b)
                    base.Dispose(true);
            }
        }

        public vtkGenericPointIterator([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer without a zero test; NewInstance uses this form with
        /// bConst false.
        /// </summary>
        public vtkGenericPointIterator(nint native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }

        private void ReleaseManaged() {
        }

        /// <summary>
        /// base.Dispose(true) is in finally, so it runs even if ReleaseManaged throws; with
        /// disposing false only base.Dispose(false) runs.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (!disposing)
                base.Dispose(false);
            else {
                try {
                    ReleaseManaged();
                }
                finally {
                    base.Dispose(true);
                }
            }
        }
    }
}
