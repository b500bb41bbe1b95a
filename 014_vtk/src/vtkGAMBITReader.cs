/*
 * Exposes a native GAMBIT reader to managed code through a wrapper whose native pointer sits in
 * the inherited m_instance field. GetClassName and NewInstance each downcast that pointer to the
 * native reader type, throw ApplicationException when the cast gives null, and only then call the
 * matching Module1 function. Strings come back as managed copies and object pointers come back
 * inside new wrappers. The parameterless constructor is the only place here that creates a native
 * object.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkGAMBITReader : vtkUnstructuredGridAlgorithm {
        
        /// <summary>
        /// The char pointer from the native call is read as a null-terminated ANSI string and
        /// copied, so the returned string does not depend on native memory afterwards.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGAMBITReader* tempReturn930 = Module1.vtkGAMBITReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn930 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn931 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn930)));
            IntPtr tempReturn932 = new IntPtr(((void*)(tempReturn931)));
            return Marshal.PtrToStringAnsi(tempReturn932);
        }
        
        /// <summary>
        /// The new native object is wrapped with bConst false, the same flag every returning method
        /// in this class passes.
        /// </summary>
        public unsafe vtkGAMBITReader NewInstance() {
            global::vtkGAMBITReader* tempReturn933 = Module1.vtkGAMBITReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn933 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGAMBITReader* tempReturn934 = Module1.vtkGAMBITReader_NewInstance(tempReturn933);
            IntPtr tempReturn935 = new IntPtr(((void*)(tempReturn934)));
            return new vtkGAMBITReader(tempReturn935, false);
        }
        
        /// <summary>
        /// o must not be null, because its native pointer is read through a member call. A native
        /// object that is not a vtkObject makes the first cast fail, and ApplicationException is
        /// thrown.
        /// </summary>
        public static unsafe vtkGAMBITReader SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn936 = Module1.vtkObject_SafeDownCast(((global::vtkObjectBase*)(((vtkObjectBase)(o)).GetNativePointer().ToPointer())));
            if ((tempReturn936 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGAMBITReader* tempReturn937 = Module1.vtkGAMBITReader_SafeDownCast(((global::vtkObjectBase*)(tempReturn936)));
            IntPtr tempReturn938 = new IntPtr(((void*)(tempReturn937)));
            return new vtkGAMBITReader(tempReturn938, false);
        }
        
        public unsafe vtkGAMBITReader() : 
                base(false) {
            // Set true only after both the native New call and SetNativePointer return. If either
            // throws, the finally block disposes this half-built wrapper before the exception
            // leaves the constructor.
            bool firstCall = false;
            try {
                IntPtr tempReturn939 = new IntPtr(((void*)(Module1.vtkGAMBITReader_New())));
                base.SetNativePointer(tempReturn939);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkGAMBITReader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGAMBITReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkGAMBITReader_destructhelper() {
        }
        
        /// <summary>
        /// With disposing true, the base disposal sits in a finally block so it runs even if the
        /// try part throws. With false, base.Dispose(false) is called directly.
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
