/*
 * Wraps a native generic data set as a vtkDataObject subclass. Both methods convert m_instance
 * with Module1.avk, and a zero result throws ApplicationException. The same avk conversion is used
 * by vtkGenericCellTessellator.InitErrorMetrics on its argument.
 */
namespace vtk {
    public class vtkGenericDataSet : vtkDataObject {
        public unsafe string GetClassName() {
            global::vtkGenericDataSet* tmp;
            nint nat;
            sbyte* r;
            nint ip = this.m_instance;
            // A zero from avk means the stored pointer cannot be treated as this type, so the
            // method throws before reading the name.
            tmp = global::Module1.avk((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.vo((global::vtkObjectBase*)tmp);
            nat = (nint)r;
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nat);
        }

        public unsafe vtkGenericDataSet NewInstance() {
            global::vtkGenericDataSet* tmp;
            nint nat;
            global::vtkGenericDataSet* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avk((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from avu is wrapped with bConst false and is not tested for zero.
            r = global::Module1.avu(tmp);
            nat = (nint)r;
            return new vtkGenericDataSet(nat, false);
        }

        /// <summary>
        /// The native object comes from Module1.agp. b turns true only after SetNativePointer
        /// returns, so a failure before then makes the finally call base.Dispose(true).
        /// </summary>
        public unsafe vtkGenericDataSet() : base(false) {
            var b = false;
            try {
                var r = global::Module1.agp();
                var ptr = (nint)r;
                base.SetNativePointer(ptr);
                b = true;
            }

            finally {
                if (!b)
                    base.Dispose(true);
            }
        }

        public vtkGenericDataSet([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer without a zero test; vtkGenericDataSetAlgorithm and
        /// NewInstance return objects built this way.
        /// </summary>
        public vtkGenericDataSet(nint native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }

        private void ReleaseManaged() {
        }

        /// <summary>
        /// base.Dispose(true) sits in finally, so it still runs if ReleaseManaged throws.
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
