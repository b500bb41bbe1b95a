/*
 * Gives managed code access to a native tessellation filter whose output is an unstructured grid.
 * Its methods resolve the native pointer, throw ApplicationException when it is null, and call a
 * matching native entry point. Locator setup goes through SetLocator or CreateDefaultLocator. The
 * parameterless constructor creates the native object, and the (IntPtr, bool) constructor wraps
 * pointers returned by NewInstance and SafeDownCast.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public partial class vtkGenericDataSetTessellator : vtkUnstructuredGridAlgorithm {
        /// <summary>
        /// The returned C string is copied into a managed string by PtrToStringAnsi; a null pointer
        /// gives null.
        /// </summary>
        public new string GetClassName() {
            unsafe {
                vtkGenericDataSetTessellator_t* obj = ((vtkGenericDataSetTessellator_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret = vtkGenericDataSetTessellator_GetClassName_55(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return Marshal.PtrToStringAnsi(retVal);
            }
        }
        
        public new vtkGenericDataSetTessellator NewInstance() {
            unsafe {
                vtkGenericDataSetTessellator_t* obj = ((vtkGenericDataSetTessellator_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericDataSetTessellator_t* ret = vtkGenericDataSetTessellator_NewInstance_56(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericDataSetTessellator(retVal, false);
            }
        }
        
        /// <summary>
        /// Converts a managed vtkObject through the native cast. Only the argument's pointer is
        /// checked, and the returned pointer is wrapped with the const flag false.
        /// </summary>
        public static new vtkGenericDataSetTessellator SafeDownCast(vtkObject o) {
            unsafe {
                IntPtr objPtr = o.GetNativePointer();
                vtkObject_t* obj = ((vtkObject_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericDataSetTessellator_t* ret = vtkGenericDataSetTessellator_SafeDownCast_57(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericDataSetTessellator(retVal, false);
            }
        }
        
        /// <summary>
        /// Checks the locator's native pointer before this filter's. A null locator reference
        /// throws NullReferenceException on its first access.
        /// </summary>
        public void SetLocator(vtkPointLocator locator) {
            unsafe {
                IntPtr locatorPtr = locator.GetNativePointer();
                vtkPointLocator_t* locator_newname = ((vtkPointLocator_t*)(locatorPtr));
                if ((locator_newname == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr objPtr = this.GetNativePointer();
                vtkGenericDataSetTessellator_t* obj = ((vtkGenericDataSetTessellator_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericDataSetTessellator_SetLocator_58(((vtkObjectBase_t*)(obj)), locator_newname);
            }
        }
        
        /// <summary>
        /// The native filter builds its own locator, so no managed locator object is involved.
        /// </summary>
        public void CreateDefaultLocator() {
            unsafe {
                vtkGenericDataSetTessellator_t* obj = ((vtkGenericDataSetTessellator_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericDataSetTessellator_CreateDefaultLocator_59(((vtkObjectBase_t*)(obj)));
            }
        }
        
        /// <summary>
        /// If the native creation or SetNativePointer throws, created remains false and
        /// Dispose(true) cleans up before the exception leaves the constructor.
        /// </summary>
        public vtkGenericDataSetTessellator() : 
                base(false) {
            bool created = false;
            try {
                unsafe {
                    vtkGenericDataSetTessellator_t* ret = vtkGenericDataSetTessellator_New_55();
                    IntPtr retVal = new IntPtr(ret);
                    this.SetNativePointer(retVal);
                }
                created = true;
            }
            finally {
                if ((created == false)) {
                    Dispose(true);
                }
            }
        }
        
        public vtkGenericDataSetTessellator([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Passes the pointer and bConst straight to the base; no native object is created here.
        /// </summary>
        public vtkGenericDataSetTessellator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private new void MarkAsConst() {
        }
        
        /// <summary>
        /// Nothing is owned at this level, so both branches forward the same disposing value to the
        /// base.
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
