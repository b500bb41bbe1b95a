/*
 * Gives managed code a handle on a native GE Signa reader, whose wrapper derives from the medical
 * image reader wrapper. GetClassName and NewInstance both go through m_instance: the pointer is
 * cast to the native reader type, and ApplicationException is thrown if the cast yields null. The
 * Module1 result is then converted into a managed string or a new wrapper. Construction either
 * creates a fresh native reader or passes an existing pointer to the base.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkGESignaReader : vtkMedicalImageReader2 {
        
        /// <summary>
        /// Returns a managed copy of the native class name. The cast check comes first, so a
        /// wrapper holding another native type throws before the name is read.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGESignaReader* tempReturn1324 = Module1.vtkGESignaReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1324 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn1325 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn1324)));
            IntPtr tempReturn1326 = new IntPtr(((void*)(tempReturn1325)));
            return Marshal.PtrToStringAnsi(tempReturn1326);
        }
        
        /// <summary>
        /// Asks the cast native reader for a new object of its own class and wraps the returned
        /// pointer with bConst false.
        /// </summary>
        public unsafe vtkGESignaReader NewInstance() {
            global::vtkGESignaReader* tempReturn1327 = Module1.vtkGESignaReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1327 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGESignaReader* tempReturn1328 = Module1.vtkGESignaReader_NewInstance(tempReturn1327);
            IntPtr tempReturn1329 = new IntPtr(((void*)(tempReturn1328)));
            return new vtkGESignaReader(tempReturn1329, false);
        }
        
        /// <summary>
        /// Static, so it works from the argument alone. The vtkObject cast must succeed or
        /// ApplicationException is thrown, and the pointer from the second cast is then wrapped
        /// with bConst false.
        /// </summary>
        public static unsafe vtkGESignaReader SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn1330 = Module1.vtkObject_SafeDownCast(((global::vtkObjectBase*)(((vtkObjectBase)(o)).GetNativePointer().ToPointer())));
            if ((tempReturn1330 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGESignaReader* tempReturn1331 = Module1.vtkGESignaReader_SafeDownCast(((global::vtkObjectBase*)(tempReturn1330)));
            IntPtr tempReturn1332 = new IntPtr(((void*)(tempReturn1331)));
            return new vtkGESignaReader(tempReturn1332, false);
        }
        
        public unsafe vtkGESignaReader() : 
                base(false) {
            // The flag records whether creation finished. If Module1.vtkGESignaReader_New or
            // SetNativePointer throws, it is still false and base.Dispose(true) runs in the
            // finally block.
            bool firstCall = false;
            try {
                IntPtr tempReturn1333 = new IntPtr(((void*)(Module1.vtkGESignaReader_New())));
                base.SetNativePointer(tempReturn1333);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkGESignaReader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGESignaReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkGESignaReader_destructhelper() {
        }
        
        /// <summary>
        /// base.Dispose(true) sits in a finally block so it runs even if the try part throws; the
        /// false branch passes straight to base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
