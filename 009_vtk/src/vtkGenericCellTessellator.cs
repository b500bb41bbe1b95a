/*
 * Wraps a native generic cell tessellator. Each method converts m_instance with Module1.asv and
 * throws ApplicationException on a zero result before forwarding to Module1. InitErrorMetrics ties
 * it to vtkGenericDataSet: the data set's pointer is converted with Module1.avk, the same
 * conversion vtkGenericDataSet applies to itself, and both native pointers then go to one call.
 */
namespace vtk {
    public class vtkGenericCellTessellator : vtkObject {
        public unsafe string GetClassName() {
            global::vtkGenericCellTessellator* tmp;
            nint nat;
            sbyte* r;
            nint ip = this.m_instance;
            // asv is this class's conversion; a zero result stops the method before any further
            // native call.
            tmp = global::Module1.asv((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.vo((global::vtkObjectBase*)tmp);
            nat = (nint)r;
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nat);
        }

        public unsafe vtkGenericCellTessellator NewInstance() {
            global::vtkGenericCellTessellator* tmp;
            nint nat;
            global::vtkGenericCellTessellator* r;
            nint ip = this.m_instance;
            tmp = global::Module1.asv((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The returned pointer is wrapped with bConst false and is not tested for zero first.
            r = global::Module1.avh(tmp);
            nat = (nint)r;
            return new vtkGenericCellTessellator(nat, false);
        }

        /// <summary>
        /// Converts ds first, so a wrapper that avk cannot convert throws before this object's
        /// pointer is converted. A null ds throws NullReferenceException at GetNativePointer. Both
        /// converted pointers then go to avl, this object's first.
        /// </summary>
        public unsafe void InitErrorMetrics(vtkGenericDataSet ds) {
            global::vtkGenericCellTessellator* tmpp;
            global::vtkGenericDataSet* tmpd;
            nint ip1;
            nint ip;
            ip1 = ds.GetNativePointer();
            tmpd = global::Module1.avk((global::vtkObjectBase*)ip1);
            if ((nint)tmpd == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.asv((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avl(tmpp, tmpd);
        }

        /// <summary>
        /// b turns true only after SetNativePointer returns. If getting or storing the native
        /// pointer throws, the finally calls base.Dispose(true) and the exception propagates.
        /// </summary>
        public unsafe vtkGenericCellTessellator() : base(false) {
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

        public vtkGenericCellTessellator([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer without a zero test; NewInstance uses this form with
        /// bConst false.
        /// </summary>
        public vtkGenericCellTessellator(nint native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }

        private void ReleaseManaged() {
        }

        /// <summary>
        /// base.Dispose(true) is in finally, so base cleanup still runs if ReleaseManaged throws.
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
