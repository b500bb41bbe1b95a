/*
 * Gives managed code a native vtkAlgorithmOutput, with an int index and a producer vtkAlgorithm
 * reached through paired set and get methods. Each method resolves m_instance through a native
 * lookup and throws ApplicationException on a null result before forwarding to Module1. Getters
 * read from the native object on every call, and pointer results come back as new wrappers with
 * bConst false. Instances come from New, the default constructor, or the constructor that wraps an
 * existing pointer. Dispose(true) runs a managed cleanup step inside a try, so base.Dispose(true)
 * is always reached.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    #region Interop and Class for original C++ class
    /// <remarks>
    ///    
    /// 
    ///
    /// 
    ///
    ///  The returned type for GetOutputPort() on a vtkAlgorithm.
    /// 
    ///  Instances of this class describe the access that one vtkAlgorithm
    /// 
    ///  has to the output of another.  Such instances are meant to be
    /// 
    ///  given to the SetInputConnection() method of vtkAlgorithm to
    /// 
    ///  connect algorithms in a pipeline.
    /// 
    /// 
    ///
    ///  The instance of this class provides the connection between
    /// 
    ///  pipeline input port congifurations and pipeline output port
    /// 
    ///  configurations.  A vtkAlgorithm has a set of
    /// 
    ///  vtkInformationVector instances, one for each input port.  Each
    /// 
    ///  vtkInformationVector.Information does not describe the actual data
    /// 
    ///  object implementing the port.  Instead it describes the port as it
    /// 
    ///  is configured on another vtkAlgorithm.  The vtkAlgorithmOutput
    /// 
    ///  specifies the pipeline connection from one vtkAlgorithm's output
    /// 
    ///  port configuration to the vtkAlgorithm's input port configuration.
    /// 
    /// 
    ///
    /// 
    ///
    /// </remarks>
    /// <seealso>
    ///    vtkAlgorithm::GetOutputPort vtkAlgorithm::SetInputConnection
    /// 
    ///   vtkExecutive vtkAlgorithm
    /// 
    /// </seealso>
    public class vtkAlgorithmOutput : vtkObject {
        public new unsafe string GetClassName() {
            global::vtkAlgorithmOutput* mappingInstance;
            IntPtr tmpStringPtr;
            global::System.SByte * tString;
            // Hides the inherited GetClassName with new. The name is read from the native object
            // and copied into a managed string, so a call through a vtkObject-typed reference
            // binds to the base version instead.
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkAlgorithmOutput*)global::Module1.xt((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            tString = global::Module1.vo(((global::vtkObjectBase*)(global::vtkAlgorithmOutput*)mappingInstance));
            tmpStringPtr = (new IntPtr((void*)tString));
            return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpStringPtr));
        }

        public virtual unsafe vtkAlgorithmOutput NewInstance() {
            global::vtkAlgorithmOutput* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkAlgorithmOutput* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkAlgorithmOutput*)global::Module1.xt((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.zh(((global::vtkAlgorithmOutput*)mappingInstance));

            tmpStringPtr = (new IntPtr((void*)returnValue));
            // This returns a fresh wrapper around the newly made native object. Unlike New, it
            // makes no UnRegister call.
            return (new vtkAlgorithmOutput(tmpStringPtr, false));
        }

        public static new unsafe vtkAlgorithmOutput New() {
            global::vtkAlgorithmOutput* tempReturn;
            tempReturn = global::Module1.zi();
            IntPtr returnVal = new IntPtr((void*)tempReturn);
            vtkAlgorithmOutput returnObj = new vtkAlgorithmOutput(returnVal, false);
            // UnRegister(null) is applied once here and nowhere in the default constructor, so the
            // two creation paths are not interchangeable without accounting for that call.
            returnObj.UnRegister(null);
            return returnObj;
        }

        public static unsafe vtkAlgorithmOutput SafeDownCast(vtkObject o) {
            global::vtkObject* mappingInstance;
            global::vtkAlgorithmOutput* returnValue;
            IntPtr tmpStringPtr;
            // A null o throws NullReferenceException at this cast and call. Otherwise the pointer
            // passes through two native calls, and only the first result is checked for null
            // before wrapping.
            IntPtr mapping_Ph = ((vtkObjectBase)o).GetNativePointer();
            mappingInstance = (global::vtkObject*)global::Module1.wj((global::vtkObjectBase*)(void*)mapping_Ph);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.xt(((global::vtkObjectBase*)(global::vtkObject*)mappingInstance));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkAlgorithmOutput(tmpStringPtr, false));
        }

        /// <summary>
        /// index crosses as a 32-bit int, and this wrapper applies no range check to it.
        /// </summary>
        public unsafe void SetIndex(int index) {
            global::vtkAlgorithmOutput* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkAlgorithmOutput*)global::Module1.xt((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.zj(((global::vtkAlgorithmOutput*)(mappingInstance)), ((global::System.Int32)(index)));
        }

        public unsafe int GetIndex() {
            global::vtkAlgorithmOutput* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkAlgorithmOutput*)global::Module1.xt((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The value is read from the native object on each call, so a SetIndex made through
            // any wrapper of the same native pointer shows up here.
            return (global::Module1.zk(((global::vtkAlgorithmOutput*)(mappingInstance))));
        }

        /// <summary>
        /// Each call builds a new vtkAlgorithm wrapper, so two calls return distinct managed
        /// objects even for the same native producer. Compare them with GetNativePointer, not with
        /// reference equality.
        /// </summary>
        public unsafe vtkAlgorithm GetProducer() {
            global::vtkAlgorithmOutput* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkAlgorithm* returnValue;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkAlgorithmOutput*)global::Module1.xt((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.zl(((global::vtkAlgorithmOutput*)(mappingInstance)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkAlgorithm(tmpStringPtr, false));
        }

        public unsafe void SetProducer(vtkAlgorithm producer) {
            global::vtkAlgorithmOutput* mappingInstance;
            global::vtkAlgorithm* mappingproducer;
            // The producer is resolved and checked before this instance. A null producer throws
            // NullReferenceException here, so null cannot be forwarded to the native side through
            // this method.
            IntPtr mapping_Phproducer = ((vtkObjectBase)producer).GetNativePointer();
            mappingproducer = (global::vtkAlgorithm*)global::Module1.xq((global::vtkObjectBase*)(void*)mapping_Phproducer);
            if ((null == mappingproducer)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkAlgorithmOutput*)global::Module1.xt((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.zm(((global::vtkAlgorithmOutput*)(mappingInstance)), ((global::vtkAlgorithm*)(mappingproducer)));
        }

        /// <summary>
        /// If creating or attaching the native object throws, success stays false and the finally
        /// disposes the partly built wrapper before the exception escapes.
        /// </summary>
        public unsafe vtkAlgorithmOutput() : base(false) {
            bool success = false;
            try {
                global::vtkAlgorithmOutput* tempObjPointer = global::Module1.zi();
                IntPtr tmpPhThis = new IntPtr((void*)tempObjPointer);
                base.SetNativePointer(tmpPhThis);
                success = true;
            }
            finally {
                if ((success == false))
                    base.Dispose(true);
            }
        }


        /// <summary>
        /// Only forwards the flag to the base; no native object is made.
        /// </summary>
        public vtkAlgorithmOutput([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps a pointer that already exists. Callers must hold full trust or the demand fails.
        /// </summary>
        [
            global::System.Security.Permissions.PermissionSetAttribute(global::System.Security.Permissions.SecurityAction.Demand, Name="FullTrust"),
        ]
        public vtkAlgorithmOutput(IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool bConst) : base(native, bConst) {
        }

        #region Exclude From Codecoverage
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Usage", "CA1811:AvoidUncalledPrivateCode")]
        [global::System.Diagnostics.CodeAnalysis.ExcludeFromCodeCoverageAttribute]
        private void DisposeManagedResources() {
            return ;
        }
        #endregion
        #region Dispose override Method
        /// <summary>
        ///  Clean up when Garbage Collected.
        /// </summary>
        [global::System.Security.Permissions.PermissionSetAttribute(global::System.Security.Permissions.SecurityAction.Demand, Name="FullTrust")]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute]
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute(
                "Microsoft.Design", 
                "CA1031:DoNotCatchGeneralExceptionTypes", 
                Justification="Must not throw exception in Dispose method.")]
        protected override void Dispose(
                [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] 
                    bool disposing) {
            // Code for Dispose
            if (disposing) {
                // The try/finally makes base.Dispose(true) run even if DisposeManagedResources
                // throws.
                try {
                    DisposeManagedResources();
                }
                finally {
                    // Specify finalization.
                    base.Dispose(true);
                }
            }
            else {
                // Specify Unmanaged Cleanup.
                base.Dispose(false);
            }
        }
        #endregion
    }
    #endregion
}
