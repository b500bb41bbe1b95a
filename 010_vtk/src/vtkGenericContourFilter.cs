/*
 * Lets managed code drive a native contouring filter whose output is polygonal data. The contour
 * values live on the native side. They can be set one at a time with SetValue, counted with
 * SetNumberOfContours and GetNumberOfContours, read back with GetValue, or filled in bulk by
 * GenerateValues. Each of these methods reads the native pointer, throws ApplicationException if
 * it is null, and forwards its arguments. The parameterless constructor is the one that creates
 * the native object these calls act on.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public partial class vtkGenericContourFilter : vtkPolyDataAlgorithm {
        public new string GetClassName() {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret = vtkGenericContourFilter_GetClassName_27(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return Marshal.PtrToStringAnsi(retVal);
            }
        }
        
        public new vtkGenericContourFilter NewInstance() {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericContourFilter_t* ret = vtkGenericContourFilter_NewInstance_28(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericContourFilter(retVal, false);
            }
        }
        
        public static new vtkGenericContourFilter SafeDownCast(vtkObject o) {
            unsafe {
                IntPtr objPtr = o.GetNativePointer();
                vtkObject_t* obj = ((vtkObject_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericContourFilter_t* ret = vtkGenericContourFilter_SafeDownCast_29(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericContourFilter(retVal, false);
            }
        }
        
        /// <summary>
        /// The value crosses as a float, so it carries only float precision even though GetValue
        /// returns double. For example, 0.1f widened to double reads as about 0.10000000149, not
        /// 0.1.
        /// </summary>
        public void SetValue(int i, float value) {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericContourFilter_SetValue_30(((vtkObjectBase_t*)(obj)), i, value);
            }
        }
        
        /// <summary>
        /// Index i goes straight to the native side; no range check is made on it here.
        /// </summary>
        public double GetValue(int i) {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return vtkGenericContourFilter_GetValue_31(((vtkObjectBase_t*)(obj)), i);
            }
        }
        
        /// <summary>
        /// The count is forwarded with no managed-side check for zero or negative numbers.
        /// </summary>
        public void SetNumberOfContours(int number) {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericContourFilter_SetNumberOfContours_32(((vtkObjectBase_t*)(obj)), number);
            }
        }
        
        public int GetNumberOfContours() {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return vtkGenericContourFilter_GetNumberOfContours_33(((vtkObjectBase_t*)(obj)));
            }
        }
        
        /// <summary>
        /// The native filter is given the count and both ends of the range. In VTK the values are
        /// spaced evenly from rangeStart to rangeEnd inclusive, so 5 contours over 0 to 1 give 0,
        /// 0.25, 0.5, 0.75 and 1.
        /// </summary>
        public void GenerateValues(int numContours, double rangeStart, double rangeEnd) {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericContourFilter_GenerateValues_34(((vtkObjectBase_t*)(obj)), numContours, rangeStart, rangeEnd);
            }
        }
        
        /// <summary>
        /// The locator is validated before the filter's own pointer. A locator wrapper with a zero
        /// native pointer throws ApplicationException, while a null reference fails earlier with
        /// NullReferenceException.
        /// </summary>
        public void SetLocator(vtkPointLocator locator) {
            unsafe {
                IntPtr locatorPtr = locator.GetNativePointer();
                vtkPointLocator_t* locator_newname = ((vtkPointLocator_t*)(locatorPtr));
                if ((locator_newname == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr objPtr = this.GetNativePointer();
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericContourFilter_SetLocator_35(((vtkObjectBase_t*)(obj)), locator_newname);
            }
        }
        
        public void CreateDefaultLocator() {
            unsafe {
                vtkGenericContourFilter_t* obj = ((vtkGenericContourFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericContourFilter_CreateDefaultLocator_36(((vtkObjectBase_t*)(obj)));
            }
        }
        
        /// <summary>
        /// Builds the native filter and stores its pointer. If either step throws, created stays
        /// false, and the finally block calls Dispose(true) before the exception reaches the
        /// caller.
        /// </summary>
        public vtkGenericContourFilter() : 
                base(false) {
            bool created = false;
            try {
                unsafe {
                    vtkGenericContourFilter_t* ret = vtkGenericContourFilter_New_26();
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
        
        public vtkGenericContourFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer, passing it and bConst to the base. NewInstance and
        /// SafeDownCast both come through here with bConst false.
        /// </summary>
        public vtkGenericContourFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private new void MarkAsConst() {
        }
        
        /// <summary>
        /// The class holds nothing of its own to release, so both branches pass the same disposing
        /// flag on to the base Dispose.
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
