/*
 * Exposes a native vtkAdjacentVertexIterator to managed code as a vtkObject subclass. Every
 * instance method takes the same path: read m_instance, pass it through a native lookup, throw
 * ApplicationException if that yields null, then forward the arguments to a Module1 entry point
 * and convert the result. Initialize hands a vtkGraph and an int vertex to the native object. Next
 * and HasNext then query that same object, because all three reach it through m_instance.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    #region Interop and Class for original C++ class
    /// <summary>
    /// The class declares no fields of its own, so no progress between Next and HasNext calls is
    /// kept in this managed object.
    /// </summary>
    public class vtkAdjacentVertexIterator : vtkObject {
        public new unsafe string GetClassName() {
            global::vtkAdjacentVertexIterator* mappingInstance;
            IntPtr tmpStringPtr;
            global::System.SByte * tString;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkAdjacentVertexIterator*)global::Module1.xk((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            tString = global::Module1.vo(((global::vtkObjectBase*)(global::vtkAdjacentVertexIterator*)mappingInstance));
            tmpStringPtr = (new IntPtr((void*)tString));
            // Marshal.PtrToStringAnsi copies the native characters into a new managed string, so
            // the result stays usable after the call; a zero pointer gives null.
            return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpStringPtr));
        }

        public virtual unsafe vtkAdjacentVertexIterator NewInstance() {
            global::vtkAdjacentVertexIterator* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkAdjacentVertexIterator* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkAdjacentVertexIterator*)global::Module1.xk((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.xl(((global::vtkAdjacentVertexIterator*)mappingInstance));

            tmpStringPtr = (new IntPtr((void*)returnValue));
            // The new wrapper gets bConst false and, unlike the one from New, no UnRegister call
            // before it is returned.
            return (new vtkAdjacentVertexIterator(tmpStringPtr, false));
        }

        public static new unsafe vtkAdjacentVertexIterator New() {
            global::vtkAdjacentVertexIterator* tempReturn;
            tempReturn = global::Module1.xo();
            IntPtr returnVal = new IntPtr((void*)tempReturn);
            vtkAdjacentVertexIterator returnObj = new vtkAdjacentVertexIterator(returnVal, false);
            // UnRegister(null) runs exactly once on the new wrapper. The default constructor and
            // NewInstance skip this step, so swapping one creation path for another changes how
            // many UnRegister calls the object receives.
            returnObj.UnRegister(null);
            return returnObj;
        }

        public static unsafe vtkAdjacentVertexIterator SafeDownCast(vtkObject o) {
            global::vtkObject* mappingInstance;
            global::vtkAdjacentVertexIterator* returnValue;
            IntPtr tmpStringPtr;
            // If o is null, this cast and call throw NullReferenceException before any native
            // call. Only the first native result below is null-checked; the second is wrapped as
            // it comes back.
            IntPtr mappingPh = ((vtkObjectBase)o).GetNativePointer();
            mappingInstance = (global::vtkObject*)global::Module1.wj((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.xk(((global::vtkObjectBase*)(global::vtkObject*)mappingInstance));
            tmpStringPtr = (new IntPtr((void*)returnValue));
            return (new vtkAdjacentVertexIterator(tmpStringPtr, false));
        }

        public unsafe void Initialize(vtkGraph g, int v) {
            global::vtkAdjacentVertexIterator* nativeThis;
            global::vtkGraph* nativeg;
            // The graph is resolved and checked before this instance, so a graph that fails its
            // lookup raises ApplicationException before the iterator's own pointer is resolved. A
            // null g throws NullReferenceException here. v is passed on unchanged as a 32-bit int.
            IntPtr mappingPh = ((vtkObjectBase)g).GetNativePointer();
            nativeg = (global::vtkGraph*)global::Module1.xj((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == nativeg)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr thisPh = m_instance;
            nativeThis = (global::vtkAdjacentVertexIterator*)global::Module1.xk((global::vtkObjectBase*)(void*)thisPh);
            if ((null == nativeThis)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.xp(((global::vtkAdjacentVertexIterator*)(nativeThis)), ((global::vtkGraph*)(nativeg)), ((global::System.Int32)(v)));
        }

        public unsafe int Next() {
            global::vtkAdjacentVertexIterator* nativeThis;
            IntPtr mapping_thisPh = m_instance;
            // The lookup runs again on every call and nothing is cached, so a change to m_instance
            // takes effect on the next call.
            nativeThis = (global::vtkAdjacentVertexIterator*)global::Module1.xk((global::vtkObjectBase*)(void*)mapping_thisPh);
            if ((null == nativeThis)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return (global::Module1.xm(((global::vtkAdjacentVertexIterator*)(nativeThis))));
        }

        /// <summary>
        /// The return is marshalled as one byte (UnmanagedType.I1).
        /// </summary>
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)]
        public unsafe bool HasNext() {
            global::vtkAdjacentVertexIterator* nativeThis;
            IntPtr mapping_thisPh = m_instance;
            nativeThis = (global::vtkAdjacentVertexIterator*)global::Module1.xk((global::vtkObjectBase*)(void*)mapping_thisPh);
            if ((null == nativeThis)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return (global::Module1.xn(((global::vtkAdjacentVertexIterator*)(nativeThis))));
        }

        /// <summary>
        /// The base is built with false first, then the native object is created and attached. If
        /// any step in the try throws, success stays false and the finally calls base.Dispose(true)
        /// before the exception propagates. For example, if SetNativePointer throws, success is
        /// still false when the finally runs.
        /// </summary>
        public unsafe vtkAdjacentVertexIterator() : base(false) {
            bool success = false;
            try {
                global::vtkAdjacentVertexIterator* tempObjPointer = global::Module1.xo();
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
        /// Passes the flag straight to the base; no native object is created here.
        /// </summary>
        public vtkAdjacentVertexIterator([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer without creating one. The FullTrust demand makes
        /// callers without full trust fail at this point.
        /// </summary>
        [
            global::System.Security.Permissions.PermissionSetAttribute(global::System.Security.Permissions.SecurityAction.Demand, Name="FullTrust"),
        ]
        public vtkAdjacentVertexIterator(IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool bConst) : base(native, bConst) {
        }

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
                // Specify finalization.
                base.Dispose(true);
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
