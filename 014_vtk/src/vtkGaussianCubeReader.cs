/*
 * Wraps a native Gaussian cube reader that derives from the molecule reader base and adds access
 * to an image-shaped grid output. GetClassName, NewInstance and GetGridOutput each cast m_instance
 * to the native reader type and throw ApplicationException on a null cast. Each then calls into
 * Module1 and turns the returned pointer into a managed string or a new wrapper object. The
 * parameterless constructor creates the native reader; the other constructors forward their
 * arguments to the base.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkGaussianCubeReader : vtkMoleculeReaderBase {
        
        /// <summary>
        /// The class name pointer is read as a null-terminated ANSI string and copied into managed
        /// memory.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGaussianCubeReader* tempReturn946 = Module1.vtkGaussianCubeReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn946 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn947 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn946)));
            IntPtr tempReturn948 = new IntPtr(((void*)(tempReturn947)));
            return Marshal.PtrToStringAnsi(tempReturn948);
        }
        
        /// <summary>
        /// The object made by the native NewInstance is wrapped as a Gaussian cube reader with
        /// bConst false.
        /// </summary>
        public unsafe vtkGaussianCubeReader NewInstance() {
            global::vtkGaussianCubeReader* tempReturn949 = Module1.vtkGaussianCubeReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn949 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGaussianCubeReader* tempReturn950 = Module1.vtkGaussianCubeReader_NewInstance(tempReturn949);
            IntPtr tempReturn951 = new IntPtr(((void*)(tempReturn950)));
            return new vtkGaussianCubeReader(tempReturn951, false);
        }
        
        /// <summary>
        /// The argument's native pointer must first pass the vtkObject cast, otherwise
        /// ApplicationException is thrown. The result of the second cast is wrapped as returned.
        /// </summary>
        public static unsafe vtkGaussianCubeReader SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn952 = Module1.vtkObject_SafeDownCast(((global::vtkObjectBase*)(((vtkObjectBase)(o)).GetNativePointer().ToPointer())));
            if ((tempReturn952 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGaussianCubeReader* tempReturn953 = Module1.vtkGaussianCubeReader_SafeDownCast(((global::vtkObjectBase*)(tempReturn952)));
            IntPtr tempReturn954 = new IntPtr(((void*)(tempReturn953)));
            return new vtkGaussianCubeReader(tempReturn954, false);
        }
        
        /// <summary>
        /// A new vtkImageData wrapper is built on each call, so two calls give two distinct managed
        /// objects even if the native side returns the same pointer both times.
        /// </summary>
        public unsafe vtkImageData GetGridOutput() {
            global::vtkGaussianCubeReader* tempReturn230 = Module1.vtkGaussianCubeReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn230 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImageData* tempReturn231 = Module1.vtkGaussianCubeReader_GetGridOutput(tempReturn230);
            IntPtr tempReturn232 = new IntPtr(((void*)(tempReturn231)));
            return new vtkImageData(tempReturn232, false);
        }
        
        public unsafe vtkGaussianCubeReader() : 
                base(false) {
            // Stays false unless both the native New call and SetNativePointer finish. In that
            // case the finally block disposes the wrapper, so no half-built object is left behind.
            bool firstCall = false;
            try {
                IntPtr tempReturn1352 = new IntPtr(((void*)(Module1.vtkGaussianCubeReader_New())));
                base.SetNativePointer(tempReturn1352);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkGaussianCubeReader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGaussianCubeReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkGaussianCubeReader_destructhelper() {
        }
        
        /// <summary>
        /// The true branch keeps base.Dispose(true) in a finally block, so base disposal still runs
        /// if the try part throws.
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
