/*
 * Wraps a native molecule reader base that is a polydata algorithm and serves as the base of the
 * Gaussian cube reader wrapper. GetClassName and NewInstance cast m_instance to the native type
 * and throw ApplicationException if the cast gives null. They then turn the Module1 result into a
 * managed string or wrapper.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkMoleculeReaderBase : vtkPolyDataAlgorithm {
        
        /// <summary>
        /// Returns a managed copy of the class name the native object reports.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkMoleculeReaderBase* tempReturn433 = Module1.vtkMoleculeReaderBase_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn433 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn434 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn433)));
            IntPtr tempReturn435 = new IntPtr(((void*)(tempReturn434)));
            return Marshal.PtrToStringAnsi(tempReturn435);
        }
        
        /// <summary>
        /// Wraps the object made by the native NewInstance with bConst false.
        /// </summary>
        public unsafe vtkMoleculeReaderBase NewInstance() {
            global::vtkMoleculeReaderBase* tempReturn1623 = Module1.vtkMoleculeReaderBase_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1623 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkMoleculeReaderBase* tempReturn1624 = Module1.vtkMoleculeReaderBase_NewInstance(tempReturn1623);
            IntPtr tempReturn1625 = new IntPtr(((void*)(tempReturn1624)));
            return new vtkMoleculeReaderBase(tempReturn1625, false);
        }
        
        public unsafe vtkMoleculeReaderBase() : 
                base(false) {
            // The finally block disposes this wrapper when firstCall is still false, which happens
            // if the native New call or SetNativePointer throws.
            bool firstCall = false;
            try {
                IntPtr tempReturn1091 = new IntPtr(((void*)(Module1.vtkMoleculeReaderBase_New())));
                base.SetNativePointer(tempReturn1091);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkMoleculeReaderBase([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkMoleculeReaderBase(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkMoleculeReaderBase_destructhelper() {
        }
        
        /// <summary>
        /// The private helper runs only on the disposing path, and base.Dispose(true) follows in
        /// finally even if the helper throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    this.vtkMoleculeReaderBase_destructhelper();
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
