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
    ///  vtkExecutive is an abstract executive that operates on vtkDataObjects.
    /// 
    ///  It controls how a vtkAlgorithm object is executed and keeps meta-data
    /// 
    ///  about the current data being processed. Each vtkAlgorithm instance has a
    /// 
    ///  single executive.
    /// 
    /// 
    ///
    /// 
    ///
    /// </remarks>
    /// <seealso>
    ///    vtkAlgorithm vtkDataObject
    /// </seealso>
    public class vtkExecutive : vtkObject {
        /// <summary>
        /// Class name of the concrete native executive, copied into a managed string.
        /// </summary>
        public new unsafe string GetClassName() {
            global::vtkExecutive* mappingInstance;
            IntPtr tmpStringPtr;
            global::System.SByte * tString;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            tString = global::Module1.vo(((global::vtkObjectBase*)(global::vtkExecutive*)mappingInstance));
            tmpStringPtr = (new IntPtr((void*)tString));
            return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpStringPtr));
        }

        /// <summary>
        /// Creates a new native executive from this one and wraps it as the base vtkExecutive type.
        /// </summary>
        public virtual unsafe vtkExecutive NewInstance() {
            global::vtkExecutive* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkExecutive* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.aqr(((global::vtkExecutive*)mappingInstance));

            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkExecutive(tmpStringPtr, false));
        }

        /// <summary>
        /// Factory method. UnRegister is called once right after wrapping to balance the new
        /// object's starting reference.
        /// </summary>
        public static new unsafe vtkExecutive New() {
            global::vtkExecutive* tempReturn;
            tempReturn = global::Module1.vm();
            IntPtr returnVal = new IntPtr((void*)tempReturn);
            vtkExecutive returnObj = new vtkExecutive(returnVal, false);
            returnObj.UnRegister(null);
            return returnObj;
        }

        /// <summary>
        /// The owning algorithm is wrapped without a null check. An executive with no algorithm
        /// yields a wrapper over a zero pointer.
        /// </summary>
        public unsafe vtkAlgorithm GetAlgorithm() {
            global::vtkExecutive* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkAlgorithm* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.aqt(((global::vtkExecutive*)(mappingInstance)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkAlgorithm(tmpStringPtr, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Convenience routines for getting input and output
        /// 
        ///  port information objects.  DO NOT replace these with
        /// 
        ///  Get{Input,Output}Information and delegate to the vector because
        /// 
        ///  that will affect the non-wrapped versions of these signatures
        /// 
        ///  in subclasses.  Some languages have a problem with ambiguity.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe int GetNumberOfInputPorts() {
            global::vtkExecutive* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return (global::Module1.aqu(((global::vtkExecutive*)(mappingInstance))));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Convenience routines for getting input and output
        /// 
        ///  port information objects.  DO NOT replace these with
        /// 
        ///  Get{Input,Output}Information and delegate to the vector because
        /// 
        ///  that will affect the non-wrapped versions of these signatures
        /// 
        ///  in subclasses.  Some languages have a problem with ambiguity.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe int GetNumberOfOutputPorts() {
            global::vtkExecutive* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return (global::Module1.aqv(((global::vtkExecutive*)(mappingInstance))));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Convenience routines for getting input and output
        /// 
        ///  port information objects.  DO NOT replace these with
        /// 
        ///  Get{Input,Output}Information and delegate to the vector because
        /// 
        ///  that will affect the non-wrapped versions of these signatures
        /// 
        ///  in subclasses.  Some languages have a problem with ambiguity.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe int GetNumberOfInputConnections(int port) {
            global::vtkExecutive* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // port is passed through unchanged, so out-of-range ports are left to the native side.
            return (global::Module1.aqw(((global::vtkExecutive*)(mappingInstance)), ((global::System.Int32)(port))));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Convenience routines for getting input and output
        /// 
        ///  port information objects.  DO NOT replace these with
        /// 
        ///  Get{Input,Output}Information and delegate to the vector because
        /// 
        ///  that will affect the non-wrapped versions of these signatures
        /// 
        ///  in subclasses.  Some languages have a problem with ambiguity.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe vtkInformationVector GetOutputInformation() {
            global::vtkExecutive* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkInformationVector* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Returns the output information vector for all output ports, wrapped with bConst
            // false.
            returnValue = global::Module1.aqx(((global::vtkExecutive*)(mappingInstance)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkInformationVector(tmpStringPtr, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Convenience routines for getting input and output
        /// 
        ///  port information objects.  DO NOT replace these with
        /// 
        ///  Get{Input,Output}Information and delegate to the vector because
        /// 
        ///  that will affect the non-wrapped versions of these signatures
        /// 
        ///  in subclasses.  Some languages have a problem with ambiguity.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe vtkInformationVector GetInputInformation(int port) {
            // This overload returns the whole vector for one input port. The two-argument overload
            // returns a single connection's information.
            global::vtkExecutive* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkInformationVector* returnValue;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.aqy(((global::vtkExecutive*)(mappingInstance)), ((global::System.Int32)(port)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkInformationVector(tmpStringPtr, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Convenience routines for getting input and output
        /// 
        ///  port information objects.  DO NOT replace these with
        /// 
        ///  Get{Input,Output}Information and delegate to the vector because
        /// 
        ///  that will affect the non-wrapped versions of these signatures
        /// 
        ///  in subclasses.  Some languages have a problem with ambiguity.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe vtkInformation GetInputInformation(int port, int connection) {
            global::vtkExecutive* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkInformation* returnValue;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Same native entry as the one-argument overload, picked by arity, and returns one
            // vtkInformation rather than a vector.
            returnValue = global::Module1.aqy(((global::vtkExecutive*)(mappingInstance)), ((global::System.Int32)(port)), ((global::System.Int32)(connection)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkInformation(tmpStringPtr, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Convenience routines for getting input and output
        /// 
        ///  port information objects.  DO NOT replace these with
        /// 
        ///  Get{Input,Output}Information and delegate to the vector because
        /// 
        ///  that will affect the non-wrapped versions of these signatures
        /// 
        ///  in subclasses.  Some languages have a problem with ambiguity.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe vtkExecutive GetInputExecutive(int port, int connection) {
            global::vtkExecutive* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkExecutive* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Returns the executive upstream of the given input connection. The result is wrapped
            // without a null check.
            returnValue = global::Module1.aqz(((global::vtkExecutive*)(mappingInstance)), ((global::System.Int32)(port)), ((global::System.Int32)(connection)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkExecutive(tmpStringPtr, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Tell this executive that it should share the given output
        /// 
        ///  information vector for data about its first output.  This object
        /// 
        ///  will keep a pointer to the given object, but will not register
        /// 
        ///  it.  If this executive decides it needs to generate its own
        /// 
        ///  output information vector for that port then it will use
        /// 
        ///  vtkInformation::Copy to copy the shared vector to a private
        /// 
        ///  vector while leaving the other outputs shared.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe void SetSharedOutputInformation(vtkInformationVector outInfoVec) {
            global::vtkExecutive* mappingInstance;
            global::vtkInformationVector* mappingoutInfoVec;
            IntPtr mapping_PhoutInfoVec = ((vtkObjectBase)outInfoVec).GetNativePointer();
            // The vector is resolved before this executive, so a bad vector throws first. A null
            // vector throws NullReferenceException.
            mappingoutInfoVec = (global::vtkInformationVector*)global::Module1.aqs((global::vtkObjectBase*)(void*)mapping_PhoutInfoVec);
            if ((null == mappingoutInfoVec)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkExecutive*)global::Module1.xv((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ara(((global::vtkExecutive*)(mappingInstance)), ((global::vtkInformationVector*)(mappingoutInfoVec)));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining the algorithm producing data for the
        /// 
        ///  connection.  This key holds a pointer to the producing
        /// 
        ///  vtkAlgorithm instance.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationExecutivePortKey PRODUCER() {
            IntPtr ptr_6;
            // Each call builds a new wrapper around the same native key. Compare keys by their
            // native pointer, not by wrapper reference.
            global::vtkInformationExecutivePortKey* tmpStringPtr = global::Module1.arb();
            ptr_6 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationExecutivePortKey(ptr_6, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining the downstream input ports (connections) an
        /// 
        ///  algorithm is consuming.  This key holds a vector of pointers to
        /// 
        ///  vtkAlgorithm instances consuming the output of the pipeline
        /// 
        ///  information object in which it is stored.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationExecutivePortVectorKey CONSUMERS() {
            IntPtr ptr_7;
            // A new wrapper is made on every call, as with PRODUCER.
            global::vtkInformationExecutivePortVectorKey* tmpStringPtr = global::Module1.arc();
            ptr_7 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationExecutivePortVectorKey(ptr_7, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining the index of the output port to which this
        /// 
        ///  connection applies.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationIntegerKey FROM_OUTPUT_PORT() {
            IntPtr ptr_8;
            // A new wrapper is made on every call. Cache it if the key is looked up often.
            global::vtkInformationIntegerKey* tmpStringPtr = global::Module1.ard();
            ptr_8 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationIntegerKey(ptr_8, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining flags an algorithm uses to coordinate between
        /// 
        ///  the forward and backward passes of a pipeline execution.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationIntegerKey ALGORITHM_BEFORE_FORWARD() {
            IntPtr ptr_9;
            // A new wrapper is made on every call.
            global::vtkInformationIntegerKey* tmpStringPtr = global::Module1.are();
            ptr_9 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationIntegerKey(ptr_9, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining flags an algorithm uses to coordinate between
        /// 
        ///  the forward and backward passes of a pipeline execution.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationIntegerKey ALGORITHM_AFTER_FORWARD() {
            IntPtr ptr_10;
            // A new wrapper is made on every call.
            global::vtkInformationIntegerKey* tmpStringPtr = global::Module1.arf();
            ptr_10 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationIntegerKey(ptr_10, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining flags an algorithm uses to coordinate between
        /// 
        ///  the forward and backward passes of a pipeline execution.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationIntegerKey ALGORITHM_DIRECTION() {
            IntPtr ptr_11;
            // A new wrapper is made on every call.
            global::vtkInformationIntegerKey* tmpStringPtr = global::Module1.arg();
            ptr_11 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationIntegerKey(ptr_11, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining flags an algorithm uses to coordinate between
        /// 
        ///  the forward and backward passes of a pipeline execution.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationIntegerKey FORWARD_DIRECTION() {
            IntPtr ptr_12;
            // A new wrapper is made on every call.
            global::vtkInformationIntegerKey* tmpStringPtr = global::Module1.arh();
            ptr_12 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationIntegerKey(ptr_12, false));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Key defining information that should be copied from input
        /// 
        ///  to output.  This information is meta data generated by sources,
        /// 
        ///  passed through filters, and consumed by sinks.  Typical keys
        /// 
        ///  include field association, active scalars array, and data type.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public static unsafe vtkInformationKeyVectorKey KEYS_TO_COPY() {
            IntPtr ptr_13;
            // A new wrapper is made on every call.
            global::vtkInformationKeyVectorKey* tmpStringPtr = global::Module1.ari();
            ptr_13 = new IntPtr((void*)tmpStringPtr);
            return (new vtkInformationKeyVectorKey(ptr_13, false));
        }

        /// <summary>
        /// Creates its own native executive. The finally disposes the base only when the pointer
        /// was not set, and the exception still propagates.
        /// </summary>
        public unsafe vtkExecutive() : base(false) {
            bool success = false;
            try {
                global::vtkExecutive* tempObjPointer = global::Module1.vm();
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
        /// Passes donothing to the base without allocating.
        /// </summary>
        public vtkExecutive([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer. Nothing is checked until the first method call.
        /// </summary>
        [
            global::System.Security.Permissions.PermissionSetAttribute(global::System.Security.Permissions.SecurityAction.Demand, Name="FullTrust"),
        ]
        public vtkExecutive(IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool bConst) : base(native, bConst) {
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
                // base.Dispose(true) sits in the finally so it runs even if
                // DisposeManagedResources throws.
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
