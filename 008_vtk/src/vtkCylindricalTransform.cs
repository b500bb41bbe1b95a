/*
 * Wraps a native cylindrical transform as a subclass of vtkWarpTransform. It adds its own
 * GetClassName, NewInstance and SafeDownCast plus the constructors. Each member casts m_instance,
 * or the argument's native pointer, with vtkCylindricalTransformCSharpWrapper.SWIGDowncast before
 * calling the native side. The default constructor creates the native object; the other
 * constructors pass a flag or an existing pointer to the base.
 */
namespace vtk {
    
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// GetClassName and NewInstance are not overrides; they hide the vtkWarpTransform methods of
    /// the same name. A call through a vtkWarpTransform reference therefore runs the base version
    /// and its vtkWarpTransform cast instead.
    /// </summary>
    public  class vtkCylindricalTransform : vtkWarpTransform {
        
        // ---------------------------------------------------------------------
        // Method 'GetClassName'
        // ---------------------------------------------------------------------
        
        public unsafe string GetClassName() {
            // The native name pointer is copied into a new managed string by
            // Marshal.PtrToStringAnsi; the cast only guards the call.
            unsafe {
                global::vtkCylindricalTransform* tempReturn0;
                global::System.IntPtr tempReturn1;
                sbyte* tempReturn2;
                System.IntPtr mthis0;
                mthis0 = m_instance;
                tempReturn0 = vtkCylindricalTransformCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis0.ToPointer()));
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
        
        public vtkCylindricalTransform NewInstance() {
            // Wraps the SWIG_NewInstance result in a new vtkCylindricalTransform with bConst
            // false, separate from this wrapper.
            unsafe {
                global::vtkCylindricalTransform* mthis0;
                global::vtkCylindricalTransform* tempReturn0;
                global::System.IntPtr tempReturn1;
                vtkCylindricalTransform tempReturn2;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkCylindricalTransformCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn0 = vtkCylindricalTransformCSharpWrapper.SWIG_NewInstance(mthis0);
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                tempReturn2 = new vtkCylindricalTransform(tempReturn1, false);
                return tempReturn2;
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'SafeDownCast'
        // ---------------------------------------------------------------------
        
        public static vtkCylindricalTransform SafeDownCast(vtkObject o) {
            // A null o throws NullReferenceException at GetNativePointer, before either cast runs.
            unsafe {
                global::vtkObject* tempReturn0;
                global::vtkCylindricalTransform* tempReturn1;
                global::System.IntPtr tempReturn2;
                vtkCylindricalTransform tempReturn3;
                System.IntPtr temp00;
                temp00 = o.GetNativePointer();
                tempReturn0 = vtkObjectCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)temp00.ToPointer()));
                // Only a failed vtkObject downcast throws. A failed cast to
                // vtkCylindricalTransform returns null.
                if ((null == tempReturn0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn1 = vtkCylindricalTransformCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)tempReturn0));
                if ((null == tempReturn1)) {
                    return null;
                }
                // Only a non-null pointer gets this far, so a wrapper returned from here always
                // holds a cast pointer of this type.
                tempReturn2 = new global::System.IntPtr(((void*)tempReturn1));
                tempReturn3 = new vtkCylindricalTransform(tempReturn2, false);
                return tempReturn3;
            }
        }
        
        /// <summary>
        /// The memOwn flag becomes true only after the native object is created and stored; if that
        /// fails, the finally block calls base.Dispose(true) before the exception propagates.
        /// </summary>
        public vtkCylindricalTransform() : 
                base(false) {
            bool memOwn = false;
            try {
                unsafe {
                    global::vtkCylindricalTransform* tempReturn0;
                    global::System.IntPtr tempReturn1;
                    tempReturn0 = vtkCylindricalTransformCSharpWrapper.SWIG_new_vtkCylindricalTransform();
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
        /// Forwards donothing to the base without creating a native object.
        /// </summary>
        public vtkCylindricalTransform([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing pointer; used by NewInstance and SafeDownCast with bConst false.
        /// </summary>
        public vtkCylindricalTransform(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void SwigDirectorInitialize() {
        }
        
        /// <summary>
        /// Both branches forward the same disposing value to the base.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
