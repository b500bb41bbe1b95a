/*
 * Wraps a native vtkMapper2D as a vtkAbstractMapper subclass. Its only members are the class name
 * query, two factories, three constructors and disposal. Like the other wrappers, each instance
 * method resolves m_instance through a native lookup and throws ApplicationException on a null
 * result. New and the default constructor both obtain the native object from wc, but only New
 * follows that with UnRegister(null).
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    #region Interop and Class for original C++ class
    /// <seealso>
    ///    vtkMapper vtkPolyDataMapper2D
    /// </seealso>
    public class vtkMapper2D : vtkAbstractMapper {
        public new unsafe string GetClassName() {
            global::vtkMapper2D* mappingInstance;
            IntPtr tmpStringPtr;
            global::System.SByte * tString;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkMapper2D*)global::Module1.wz((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            tString = global::Module1.vo(((global::vtkObjectBase*)(global::vtkMapper2D*)mappingInstance));
            tmpStringPtr = (new IntPtr((void*)tString));
            // The native class name is copied into a managed string; a zero pointer would yield
            // null.
            return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmpStringPtr));
        }

        public virtual unsafe vtkMapper2D NewInstance() {
            global::vtkMapper2D* mappingInstance;
            IntPtr tmpStringPtr;
            global::vtkMapper2D* returnValue;
            IntPtr mappingPh = this.m_instance;
            mappingInstance = (global::vtkMapper2D*)global::Module1.wz((global::vtkObjectBase*)(void*)mappingPh);
            if ((null == mappingInstance)) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            returnValue = global::Module1.bjt(((global::vtkMapper2D*)mappingInstance));

            tmpStringPtr = (new IntPtr((void*)returnValue));
            // The new object is wrapped as plain vtkMapper2D with bConst false, and no UnRegister
            // call follows.
            return (new vtkMapper2D(tmpStringPtr, false));
        }

        public static new unsafe vtkMapper2D New() {
            global::vtkMapper2D* tempReturn;
            tempReturn = global::Module1.wc();
            IntPtr returnVal = new IntPtr((void*)tempReturn);
            vtkMapper2D returnObj = new vtkMapper2D(returnVal, false);
            // This single UnRegister(null) is the only difference from the default constructor's
            // creation path.
            returnObj.UnRegister(null);
            return returnObj;
        }

        /// <summary>
        /// If obtaining or attaching the native object throws, success stays false and the finally
        /// disposes the wrapper before the exception escapes.
        /// </summary>
        public unsafe vtkMapper2D() : base(false) {
            bool success = false;
            try {
                global::vtkMapper2D* tempObjPointer = global::Module1.wc();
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
        /// Forwards the flag to the base and creates no native object.
        /// </summary>
        public vtkMapper2D([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer; callers lacking full trust fail the demand here.
        /// </summary>
        [
            global::System.Security.Permissions.PermissionSetAttribute(global::System.Security.Permissions.SecurityAction.Demand, Name="FullTrust"),
        ]
        public vtkMapper2D(IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.I1)] bool bConst) : base(native, bConst) {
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
                // The managed step runs in a try, so base.Dispose(true) in the finally is reached
                // even if it throws.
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
