/*
 * Makes a native clipping filter usable from managed code. Apart from the constructors, Dispose
 * and MarkAsConst, each method reads a native pointer and throws ApplicationException if it is
 * null. It then passes its arguments to a matching native entry point. Pointers that come back are
 * wrapped in new managed objects with the const flag false, and returned C strings are copied into
 * managed strings. The parameterless constructor creates the native object and stores its pointer,
 * and the instance methods read that stored pointer. A point locator can be handed in with
 * SetLocator or built with CreateDefaultLocator.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public partial class vtkGenericClip : vtkUnstructuredGridAlgorithm {
        public new string GetClassName() {
            unsafe {
                vtkGenericClip_t* obj = ((vtkGenericClip_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret = vtkGenericClip_GetClassName_43(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                // PtrToStringAnsi copies the characters into a new managed string, so the result
                // does not depend on the native buffer afterwards. A null pointer gives back null.
                return Marshal.PtrToStringAnsi(retVal);
            }
        }
        
        public new vtkGenericClip NewInstance() {
            unsafe {
                vtkGenericClip_t* obj = ((vtkGenericClip_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericClip_t* ret = vtkGenericClip_NewInstance_44(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericClip(retVal, false);
            }
        }
        
        /// <summary>
        /// Only the argument's native pointer is checked here, not this instance's. A wrapper whose
        /// native pointer is zero throws ApplicationException, and a null reference o throws
        /// NullReferenceException on the first line.
        /// </summary>
        public static new vtkGenericClip SafeDownCast(vtkObject o) {
            unsafe {
                IntPtr objPtr = o.GetNativePointer();
                vtkObject_t* obj = ((vtkObject_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericClip_t* ret = vtkGenericClip_SafeDownCast_45(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericClip(retVal, false);
            }
        }
        
        public vtkUnstructuredGrid GetClippedOutput() {
            unsafe {
                vtkGenericClip_t* obj = ((vtkGenericClip_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkUnstructuredGrid_t* ret = vtkGenericClip_GetClippedOutput_46(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkUnstructuredGrid(retVal, false);
            }
        }
        
        /// <summary>
        /// The locator's pointer is read and checked before this filter's own pointer. A locator
        /// without a native object therefore throws before the filter is touched, and a null
        /// locator reference throws NullReferenceException.
        /// </summary>
        public void SetLocator(vtkPointLocator locator) {
            unsafe {
                IntPtr locatorPtr = locator.GetNativePointer();
                vtkPointLocator_t* locator_newname = ((vtkPointLocator_t*)(locatorPtr));
                if ((locator_newname == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr objPtr = this.GetNativePointer();
                vtkGenericClip_t* obj = ((vtkGenericClip_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericClip_SetLocator_47(((vtkObjectBase_t*)(obj)), locator_newname);
            }
        }
        
        public void CreateDefaultLocator() {
            unsafe {
                vtkGenericClip_t* obj = ((vtkGenericClip_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericClip_CreateDefaultLocator_48(((vtkObjectBase_t*)(obj)));
            }
        }
        
        public void SelectInputScalars(string fieldName) {
            // StringToHGlobalAnsi allocates an unmanaged, null-terminated copy in the system ANSI
            // code page. A null fieldName yields a zero pointer, which is passed on as it is.
            IntPtr fieldNamePtr = Marshal.StringToHGlobalAnsi(fieldName);
            unsafe {
                sbyte* fieldName_newname = ((sbyte*)(fieldNamePtr.ToPointer()));
                IntPtr objPtr = this.GetNativePointer();
                vtkGenericClip_t* obj = ((vtkGenericClip_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericClip_SelectInputScalars_49(((vtkObjectBase_t*)(obj)), fieldName_newname);
                IntPtr fieldName_newnamePtr = new IntPtr(fieldName_newname);
                // The buffer is released only once the native call has returned, so it lives
                // exactly as long as that call. It must be freed with FreeHGlobal to match the
                // allocator used above.
                Marshal.FreeHGlobal(fieldName_newnamePtr);
            }
        }
        
        public vtkGenericClip() : 
                base(false) {
            bool created = false;
            try {
                unsafe {
                    vtkGenericClip_t* ret = vtkGenericClip_New_42();
                    IntPtr retVal = new IntPtr(ret);
                    this.SetNativePointer(retVal);
                }
                created = true;
            }
            finally {
                // If native creation or SetNativePointer throws, created is still false and
                // Dispose(true) releases whatever was set up. The exception still reaches the
                // caller, because finally does not catch it.
                if ((created == false)) {
                    Dispose(true);
                }
            }
        }
        
        public vtkGenericClip([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGenericClip(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private new void MarkAsConst() {
        }
        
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
