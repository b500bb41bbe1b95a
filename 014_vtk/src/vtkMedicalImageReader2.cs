/*
 * Wraps a native medical image reader, which the GE Signa reader wrapper derives from.
 * GetClassName and NewInstance cast m_instance to the native reader type and throw
 * ApplicationException when that yields null. They then convert the Module1 result into a managed
 * string or a new wrapper. Disposal calls a private helper before handing off to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkMedicalImageReader2 : vtkImageReader2 {
        
        /// <summary>
        /// The class name is read as a null-terminated ANSI string and returned as a managed copy.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkMedicalImageReader2* tempReturn1233 = Module1.vtkMedicalImageReader2_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1233 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn1234 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn1233)));
            IntPtr tempReturn1235 = new IntPtr(((void*)(tempReturn1234)));
            return Marshal.PtrToStringAnsi(tempReturn1235);
        }
        
        /// <summary>
        /// The native NewInstance result is wrapped as a medical image reader with bConst false.
        /// </summary>
        public unsafe vtkMedicalImageReader2 NewInstance() {
            global::vtkMedicalImageReader2* tempReturn1236 = Module1.vtkMedicalImageReader2_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1236 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkMedicalImageReader2* tempReturn1237 = Module1.vtkMedicalImageReader2_NewInstance(tempReturn1236);
            IntPtr tempReturn1238 = new IntPtr(((void*)(tempReturn1237)));
            return new vtkMedicalImageReader2(tempReturn1238, false);
        }
        
        /// <summary>
        /// o must not be null. A native object that fails the vtkObject cast throws
        /// ApplicationException, and the pointer from the second cast is wrapped with bConst false.
        /// </summary>
        public static unsafe vtkMedicalImageReader2 SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn1239 = Module1.vtkObject_SafeDownCast(((global::vtkObjectBase*)(((vtkObjectBase)(o)).GetNativePointer().ToPointer())));
            if ((tempReturn1239 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkMedicalImageReader2* tempReturn1240 = Module1.vtkMedicalImageReader2_SafeDownCast(((global::vtkObjectBase*)(tempReturn1239)));
            IntPtr tempReturn1241 = new IntPtr(((void*)(tempReturn1240)));
            return new vtkMedicalImageReader2(tempReturn1241, false);
        }
        
        public unsafe vtkMedicalImageReader2() : 
                base(false) {
            // Becomes true only after the native object is created and stored, so a throw from
            // either step leads the finally block to dispose this wrapper.
            bool firstCall = false;
            try {
                IntPtr tempReturn1242 = new IntPtr(((void*)(Module1.vtkMedicalImageReader2_New())));
                base.SetNativePointer(tempReturn1242);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkMedicalImageReader2([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkMedicalImageReader2(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkMedicalImageReader2_destructhelper() {
        }
        
        /// <summary>
        /// When disposing, the private helper runs inside try so that base.Dispose(true) in the
        /// finally block runs even if the helper throws. Without disposing, only
        /// base.Dispose(false) is called and the helper is skipped.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    this.vtkMedicalImageReader2_destructhelper();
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
