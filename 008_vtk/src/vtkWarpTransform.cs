/*
 * Wraps a native warp transform as a subclass of vtkAbstractTransform, and vtkCylindricalTransform
 * builds on it. GetClassName and NewInstance cast m_instance with
 * vtkWarpTransformCSharpWrapper.SWIGDowncast, throwing ApplicationException on a null result,
 * before the native call. Unlike the other classes here it offers no SafeDownCast.
 */
namespace vtk {
    
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Holds no fields; state lives in the base-class native pointer.
    /// </summary>
    public  class vtkWarpTransform : vtkAbstractTransform {
        
        // ---------------------------------------------------------------------
        // Method 'GetClassName'
        // ---------------------------------------------------------------------
        
        public unsafe string GetClassName() {
            // Reads the native name pointer into a new managed string with Marshal.PtrToStringAnsi
            // after the guard cast.
            unsafe {
                global::vtkWarpTransform* tempReturn0;
                global::System.IntPtr tempReturn1;
                sbyte* tempReturn2;
                System.IntPtr mthis0;
                mthis0 = m_instance;
                tempReturn0 = vtkWarpTransformCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis0.ToPointer()));
                if ((null == tempReturn0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn2 = vtkObjectBaseCSharpWrapper.SWIG_GetClassName(((global::vtkObjectBase*)tempReturn0));
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn2));
                return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'NewInstance'
        // ---------------------------------------------------------------------
        
        public vtkWarpTransform NewInstance() {
            // Wraps the SWIG_NewInstance result in a new vtkWarpTransform with bConst false.
            unsafe {
                global::vtkWarpTransform* mthis0;
                global::vtkWarpTransform* tempReturn0;
                global::System.IntPtr tempReturn1;
                vtkWarpTransform tempReturn2;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkWarpTransformCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn0 = vtkWarpTransformCSharpWrapper.SWIG_NewInstance(mthis0);
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                tempReturn2 = new vtkWarpTransform(tempReturn1, false);
                return tempReturn2;
            }
        }
        
        /// <summary>
        /// memOwn turns true only once the native pointer is stored; otherwise the finally block
        /// calls base.Dispose(true).
        /// </summary>
        public vtkWarpTransform() : 
                base(false) {
            bool memOwn = false;
            try {
                unsafe {
                    global::vtkWarpTransform* tempReturn0;
                    global::System.IntPtr tempReturn1;
                    tempReturn0 = vtkWarpTransformCSharpWrapper.SWIG_new_vtkWarpTransform();
                    tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                    SetNativePointer(tempReturn1);
                }
                memOwn = true;
            }
            finally {
                if ((memOwn == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base; no native object is created here.
        /// </summary>
        public vtkWarpTransform([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer and passes bConst to the base unchanged.
        /// </summary>
        public vtkWarpTransform(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Empty; the call from Dispose has no effect.
        /// </summary>
        private void SwigDirectorInitialize() {
        }
        
        /// <summary>
        /// With disposing true, base.Dispose(true) runs in finally so it still happens if the try
        /// call throws; with false the base is called directly.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    SwigDirectorInitialize();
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
