/*
 * Wraps a native generic data-set algorithm. Every accessor converts m_instance with Module1.avn,
 * throws ApplicationException on a zero result and forwards to one Module1 call. Outputs come back
 * as new vtkGenericDataSet wrappers. Inputs come back as plain vtkDataObject wrappers, or as
 * vtkGenericDataSet wrappers through a separate accessor. Data objects passed in go through
 * Module1.xu before this object's pointer is converted, so a bad argument throws first. Each
 * method that takes a port or index also has an overload without it that calls a native function
 * of the same name with one fewer argument.
 */
namespace vtk {
    public class vtkGenericDataSetAlgorithm : vtkAlgorithm {
        public unsafe string GetClassName() {
            global::vtkGenericDataSetAlgorithm* tmp;
            nint nat;
            sbyte* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.vo((global::vtkObjectBase*)tmp);
            nat = (nint)r;
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nat);
        }

        public unsafe vtkGenericDataSetAlgorithm NewInstance() {
            global::vtkGenericDataSetAlgorithm* tmp;
            nint nat;
            global::vtkGenericDataSetAlgorithm* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.avo(tmp);
            nat = (nint)r;
            return new vtkGenericDataSetAlgorithm(nat, false);
        }

        /// <summary>
        /// Wraps the pointer from avp as a vtkGenericDataSet with bConst false. The port goes
        /// through unchecked, and a zero pointer still yields a wrapper.
        /// </summary>
        public unsafe vtkGenericDataSet GetOutput(int arg0) {
            global::vtkGenericDataSetAlgorithm* tmp;
            nint nat;
            global::vtkGenericDataSet* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.avp(tmp, arg0);
            nat = (nint)r;
            return new vtkGenericDataSet(nat, false);
        }

        /// <summary>
        /// Calls avp without a port argument, so the port that is read is chosen on the native side
        /// and not here.
        /// </summary>
        public unsafe vtkGenericDataSet GetOutput() {
            global::vtkGenericDataSetAlgorithm* tmp;
            nint nat;
            global::vtkGenericDataSet* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.avp(tmp);
            nat = (nint)r;
            return new vtkGenericDataSet(nat, false);
        }

        /// <summary>
        /// The result is wrapped as the base vtkDataObject type, not as vtkGenericDataSet.
        /// GetGenericDataSetInput returns the narrower type through a different native call.
        /// </summary>
        public unsafe vtkDataObject GetInput(int port) {
            global::vtkGenericDataSetAlgorithm* tmp;
            nint nat;
            global::vtkDataObject* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.avq(tmp, port);
            nat = (nint)r;
            return new vtkDataObject(nat, false);
        }

        /// <summary>
        /// Calls avq without a port argument, so the port is chosen on the native side; the wrapper
        /// is a plain vtkDataObject.
        /// </summary>
        public unsafe vtkDataObject GetInput() {
            global::vtkGenericDataSetAlgorithm* tmp;
            nint nat;
            global::vtkDataObject* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.avq(tmp);
            nat = (nint)r;
            return new vtkDataObject(nat, false);
        }

        /// <summary>
        /// Uses avr rather than avq and wraps the result as vtkGenericDataSet. The port is not
        /// range-checked, and a zero pointer is still wrapped.
        /// </summary>
        public unsafe vtkGenericDataSet GetGenericDataSetInput(int port) {
            global::vtkGenericDataSetAlgorithm* tmp;
            nint nat;
            global::vtkGenericDataSet* r;
            nint ip = this.m_instance;
            tmp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            r = global::Module1.avr(tmp, port);
            nat = (nint)r;
            return new vtkGenericDataSet(nat, false);
        }

        /// <summary>
        /// arg1 is converted first with Module1.xu. A zero result throws before m_instance is
        /// converted, and a null arg1 throws NullReferenceException at GetNativePointer. arg0 goes
        /// unchecked to avs ahead of the data object.
        /// </summary>
        public unsafe void SetInput(int arg0, vtkDataObject arg1) {
            global::vtkGenericDataSetAlgorithm* tmpp;
            global::vtkDataObject* tmpd;
            nint ip1;
            nint ip;
            ip1 = arg1.GetNativePointer();
            tmpd = global::Module1.xu((global::vtkObjectBase*)ip1);
            if ((nint)tmpd == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avs(tmpp, arg0, tmpd);
        }

        /// <summary>
        /// Checks match the two-argument SetInput; avs is called without the integer argument.
        /// </summary>
        public unsafe void SetInput(vtkDataObject arg0) {
            global::vtkGenericDataSetAlgorithm* tmpp;
            global::vtkDataObject* tmpd;
            nint ip1;
            nint ip;
            ip1 = arg0.GetNativePointer();
            tmpd = global::Module1.xu((global::vtkObjectBase*)ip1);
            if ((nint)tmpd == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avs(tmpp, tmpd);
        }

        /// <summary>
        /// Uses the same conversion order and checks as SetInput, but forwards to avt instead of
        /// avs.
        /// </summary>
        public unsafe void AddInput(int arg0, vtkDataObject arg1) {
            global::vtkGenericDataSetAlgorithm* tmpp;
            global::vtkDataObject* tmpd;
            nint ip1;
            nint ip;
            ip1 = arg1.GetNativePointer();
            tmpd = global::Module1.xu((global::vtkObjectBase*)ip1);
            if ((nint)tmpd == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avt(tmpp, arg0, tmpd);
        }

        /// <summary>
        /// Checks match the two-argument AddInput; avt is called without the integer argument.
        /// </summary>
        public unsafe void AddInput(vtkDataObject arg0) {
            global::vtkGenericDataSetAlgorithm* tmpp;
            global::vtkDataObject* tmpd;
            nint ip1;
            nint ip;
            ip1 = arg0.GetNativePointer();
            tmpd = global::Module1.xu((global::vtkObjectBase*)ip1);
            if ((nint)tmpd == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            ip = this.m_instance;
            tmpp = global::Module1.avn((global::vtkObjectBase*)ip);
            if ((nint)tmpp == 0) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avt(tmpp, tmpd);
        }

        /// <summary>
        /// The native object comes from Module1.wc. b turns true only after SetNativePointer
        /// returns, so a throw before then makes the finally call base.Dispose(true) and the
        /// exception still leaves the constructor.
        /// </summary>
        public unsafe vtkGenericDataSetAlgorithm() : base(false) {
            var b = false;
            try {
                var r = global::Module1.wc();
                var ptr = (nint)r;
                base.SetNativePointer(ptr);
                b = true;
            }

            finally {
                if (!b)
                    base.Dispose(true);
            }
        }

        public vtkGenericDataSetAlgorithm([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer without a zero test; no method in this class builds its
        /// own type this way except NewInstance.
        /// </summary>
        public vtkGenericDataSetAlgorithm(nint native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }

        /// <summary>
        /// With disposing true, base.Dispose(true) runs from the finally block; with false, only
        /// base.Dispose(false) runs.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (!disposing)
                base.Dispose(false);
            else {
                try {
                }
                finally {
                    base.Dispose(true);
                }
            }
        }
    }
}
