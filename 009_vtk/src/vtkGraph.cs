/*
 * Wraps a native vtkGraph for managed callers. Vertex and edge ids cross as 32-bit ints, edge
 * middle points are set and added as separate x, y, z doubles, and points, helper and internals
 * objects come back as new wrappers with bConst false. Each method resolves m_instance through a
 * native lookup and throws ApplicationException on a null result. Methods that take a second
 * object resolve that argument first, so a bad argument fails before this graph's pointer is
 * looked up. GetEdgePoint is the one method with a loop: it copies three doubles out into a new
 * managed array.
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
    ///  A class for boost graphs that can have
    /// 
    ///  properties added to the vertices and edges.
    /// 
    ///  The AddVertex/RemoveVertex/AddEdge/RemoveEdge
    /// 
    ///  methods are purposely hidden because additional
    /// 
    ///  checks need to take place there.
    /// 
    /// 
    ///
    /// 
    ///
    /// </remarks>
    /// <seealso>
    ///    
    /// 
    ///   vtkTree vtkUndirectedGraph vtkDirectedGraph
    /// 
    ///   vtkMutableUndirectedGraph vtkMutableDirectedGraph
    /// 
    /// </seealso>
    public class vtkGraph : vtkDataObject {
        public new unsafe string GetClassName() {
            global::vtkGraph* mappingInstance;
            IntPtr tmpStringPtr;
            global::System.SByte * tString;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            tString = global::Module1.vo(((global::vtkObjectBase*)(global::vtkGraph*)mappingInstance));
            tmpStringPtr = (new IntPtr((void*)tString));
            // PtrToStringAnsi makes a managed copy of the native name; a zero pointer would give
            // null.
            return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpStringPtr));
        }

        public virtual unsafe vtkGraph NewInstance() {
            global::vtkGraph* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkGraph* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.axk(((global::vtkGraph*)mappingInstance));

            tmpStringPtr = (new IntPtr((void*)returnValue));
            // The result is a plain vtkGraph wrapper, whatever native class was instantiated, and
            // it gets no UnRegister call.
            return (new vtkGraph(tmpStringPtr, false));
        }

        public static new unsafe vtkGraph New() {
            global::vtkGraph* tempReturn;
            tempReturn = global::Module1.agp();
            IntPtr returnVal = new IntPtr((void*)tempReturn);
            vtkGraph returnObj = new vtkGraph(returnVal, false);
            // UnRegister(null) is called once on the fresh wrapper before return; the default
            // constructor does not do this.
            returnObj.UnRegister(null);
            return returnObj;
        }

        /// <summary>
        /// Each call wraps the returned pointer in a new vtkPoints object, so repeated calls give
        /// distinct managed wrappers.
        /// </summary>
        public unsafe vtkPoints GetPoints() {
            global::vtkGraph* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkPoints* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.axs(((global::vtkGraph*)(mappingInstance)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkPoints(tmpStringPtr, false));
        }

        /// <summary>
        /// Takes no input and returns nothing; the wrapper reads no result back after the native
        /// call.
        /// </summary>
        public unsafe void ComputeBounds() {
            global::vtkGraph* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.axt(((global::vtkGraph*)(mappingInstance)));
        }

        public unsafe void SetDistributedGraphHelper(vtkDistributedGraphHelper helper) {
            global::vtkGraph* mappingInstance;
            global::vtkDistributedGraphHelper* mappinghelper;
            // A null helper throws NullReferenceException here. The helper is checked before this
            // graph is resolved.
            IntPtr mapping_Phhelper = ((vtkObjectBase)helper).GetNativePointer();
            mappinghelper = (global::vtkDistributedGraphHelper*)global::Module1.aqa((global::vtkObjectBase*)(void*)mapping_Phhelper);
            if ((null == mappinghelper)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.axv(((global::vtkGraph*)(mappingInstance)), ((global::vtkDistributedGraphHelper*)(mappinghelper)));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Returns the distributed graph helper, cast to a
        /// 
        ///  vtkDistributedGraphHelper subclass.
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe vtkDistributedGraphHelper GetDistributedGraphHelper() {
            global::vtkGraph* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkDistributedGraphHelper* returnValue;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.axw(((global::vtkGraph*)(mappingInstance)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            // The wrapper's runtime type is always exactly vtkDistributedGraphHelper, whatever
            // native subclass the pointer refers to, so managed type checks against subclasses
            // fail on it.
            return (new vtkDistributedGraphHelper(tmpStringPtr, false));
        }

        public unsafe void ReorderOutVertices(int v, vtkIdTypeArray vertices) {
            global::vtkGraph* mappingInstance;
            global::vtkIdTypeArray* mappingvertices;
            // The vertices array is resolved and checked first. v then goes to the native call as
            // a 32-bit int together with the array.
            IntPtr mapping_Phvertices = ((vtkObjectBase)vertices).GetNativePointer();
            mappingvertices = (global::vtkIdTypeArray*)global::Module1.aby((global::vtkObjectBase*)(void*)mapping_Phvertices);
            if ((null == mappingvertices)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.axx(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(v)), ((global::vtkIdTypeArray*)(mappingvertices)));
        }

        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)]
        public unsafe bool IsSameStructure(vtkGraph other) {
            global::vtkGraph* mappingInstance;
            global::vtkGraph* mappingother;
            // other is already typed vtkGraph, so no cast is needed; a null other throws
            // NullReferenceException. Passing this graph as other sends the same native pointer
            // twice.
            IntPtr mapping_Phother = other.GetNativePointer();
            mappingother = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_Phother);
            if ((null == mappingother)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The one-byte return (UnmanagedType.I1) is what the attribute on the method declares.
            return (global::Module1.axy(((global::vtkGraph*)(mappingInstance)), ((global::vtkGraph*)(mappingother))));
        }

        public unsafe int GetSourceVertex(int e) {
            global::vtkGraph* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // e is forwarded unchanged, and the int result is returned as is, without checks in
            // this wrapper.
            return (global::Module1.axz(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(e))));
        }

        public unsafe int GetTargetVertex(int e) {
            global::vtkGraph* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Mirrors GetSourceVertex but calls a different native entry point, aya, with the same
            // single edge argument.
            return (global::Module1.aya(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(e))));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Returns the number of middle points per edge in the graph.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe int GetNumberOfEdgePoints(int e) {
            global::vtkGraph* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The count comes straight from the native graph for edge e on each call; nothing is
            // cached.
            return (global::Module1.ayb(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(e))));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Returns the i-th middle point per edge in the graph.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe double[] GetEdgePoint(int e, int i) {
            // Unsigned loop counter used to index both the managed array and the native buffer.
            uint swig_i_3;
            // A fresh three-element array is made on every call, so writing into the returned
            // array never reaches native memory or earlier results.
            double[] swig_tmpPoint = new double[3];
            global::vtkGraph* mappingInstance;
            global::System.Double * pResult;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The values are copied out immediately in the loop below, so the returned array does
            // not depend on pResult staying valid after this method returns.
            pResult = global::Module1.ayc(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(e)), ((global::System.Int32)(i)));
            // The counter takes the values 0, 1, 2 and stops at 3. The round trip through Int32
            // and back to uint only adds one.
            for (swig_i_3=0; (swig_i_3 < 3); swig_i_3 = (uint)((global::System.Int32)((swig_i_3 + 1)))) {
                // Exactly three doubles are read. For example, a native buffer holding 1.5, 2.0,
                // -3.0 yields the array {1.5, 2.0, -3.0}.
                swig_tmpPoint[swig_i_3] = pResult[((System.Int32) swig_i_3)];
            }
            return (swig_tmpPoint);
        }

        /* <summary>
   
   
  Clears the middle points of one edge.
   
   
   
  </summary>
  */

        public unsafe void ClearEdgePoints(int e) {
            global::vtkGraph* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only the edge id is forwarded; the wrapper reads no count or result back.
            global::Module1.ayd(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(e)));
        }

        public unsafe void SetEdgePoint(int e, int i, double x, double y, double z) {
            global::vtkGraph* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The arguments go to axl in the order e, i, x, y, z; reordering them here would
            // silently swap coordinates or indices.
            global::Module1.axl(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(e)), ((global::System.Int32)(i)), ((global::System.Double)(x)), ((global::System.Double)(y)), ((global::System.Double)(z)));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Adds one middle point to an edge.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe void AddEdgePoint(int e, double x, double y, double z) {
            global::vtkGraph* mappingInstance;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Unlike SetEdgePoint there is no index i, and axm receives the edge id followed by
            // the coordinates.
            global::Module1.axm(((global::vtkGraph*)(mappingInstance)), ((global::System.Int32)(e)), ((global::System.Double)(x)), ((global::System.Double)(y)), ((global::System.Double)(z)));
        }

        public unsafe void ShallowCopyEdgePoints(vtkGraph g) {
            global::vtkGraph* mappingInstance;
            global::vtkGraph* mappingg;
            // g is resolved before this graph. A null g throws NullReferenceException, and passing
            // this graph as g is not rejected here.
            IntPtr mapping_Phg = g.GetNativePointer();
            mappingg = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_Phg);
            if ((null == mappingg)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.aye(((global::vtkGraph*)(mappingInstance)), ((global::vtkGraph*)(mappingg)));
        }

        public unsafe void DeepCopyEdgePoints(vtkGraph g) {
            global::vtkGraph* mappingInstance;
            global::vtkGraph* mappingg;
            // Same argument order and checks as ShallowCopyEdgePoints, but the call goes to ayf
            // instead of aye.
            IntPtr mapping_Phg = g.GetNativePointer();
            mappingg = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_Phg);
            if ((null == mappingg)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ayf(((global::vtkGraph*)(mappingInstance)), ((global::vtkGraph*)(mappingg)));
        }

        /// <summary>
        ///   
        /// 
        ///
        ///  Gather basic structure from the graph and create a GraphInternals
        /// 
        ///  container.  If modifying is true, then you can modify the graph
        /// 
        ///  ( if its mutable ) otherwise the resulting graph is constant.
        /// 
        ///   
        /// 
        /// 
        /// </summary>
        public unsafe vtkGraphInternals GetGraphInternals([MarshalAs(UnmanagedType.I1)] bool modifying) {
            global::vtkGraph* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkGraphInternals* returnValue;
            IntPtr mapping_PhThis = this.m_instance;
            mappingInstance = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mapping_PhThis);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // modifying travels as a System.Boolean, after being received as a one-byte marshalled
            // bool. The returned pointer is wrapped in a new vtkGraphInternals each call.
            returnValue = global::Module1.ayg(((global::vtkGraph*)(mappingInstance)), ((global::System.Boolean)(modifying)));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkGraphInternals(tmpStringPtr, false));
        }

        /// <summary>
        /// The base gets false, then the native graph is created and attached. Any exception leaves
        /// success false, so the finally disposes the wrapper before the exception propagates.
        /// </summary>
        public unsafe vtkGraph() : base(false) {
            bool success = false;
            try {
                global::vtkGraph* tempObjPointer = global::Module1.agp();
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
        /// No native object is created; the flag is handed to the base unchanged.
        /// </summary>
        public vtkGraph([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing pointer; the FullTrust demand is checked before the body runs.
        /// </summary>
        [
            global::System.Security.Permissions.PermissionSetAttribute(global::System.Security.Permissions.SecurityAction.Demand, Name="FullTrust"),
        ]
        public vtkGraph(IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool bConst) : base(native, bConst) {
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
                // base.Dispose(true) sits in the finally so that it runs even if the managed step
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
