/*
 * Exposes a native cutting filter, producing polygonal data, to managed code. It holds a list of
 * cut values on the native side that is edited through SetValue, SetNumberOfContours and
 * GenerateValues and read through GetValue and GetNumberOfContours. Each method resolves the
 * native pointer, throws ApplicationException if it is null, and forwards the call. NewInstance
 * and SafeDownCast hand back native pointers wrapped in fresh managed objects. The parameterless
 * constructor must have created the native object before these calls can act on it.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public partial class vtkGenericCutter : vtkPolyDataAlgorithm {
        public new string GetClassName() {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret = vtkGenericCutter_GetClassName_60(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return Marshal.PtrToStringAnsi(retVal);
            }
        }
        
        /// <summary>
        /// Asks the native object for a new object of the same native type and wraps it in a new
        /// managed instance, with the const flag false.
        /// </summary>
        public new vtkGenericCutter NewInstance() {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericCutter_t* ret = vtkGenericCutter_NewInstance_61(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericCutter(retVal, false);
            }
        }
        
        public static new vtkGenericCutter SafeDownCast(vtkObject o) {
            unsafe {
                IntPtr objPtr = o.GetNativePointer();
                vtkObject_t* obj = ((vtkObject_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericCutter_t* ret = vtkGenericCutter_SafeDownCast_62(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericCutter(retVal, false);
            }
        }
        
        /// <summary>
        /// Here the value is passed as a double, so it keeps full double precision on the way to
        /// the native side.
        /// </summary>
        public void SetValue(int i, double value) {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericCutter_SetValue_63(((vtkObjectBase_t*)(obj)), i, value);
            }
        }
        
        /// <summary>
        /// Reads cut value i; i is not range-checked on the managed side.
        /// </summary>
        public double GetValue(int i) {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return vtkGenericCutter_GetValue_64(((vtkObjectBase_t*)(obj)), i);
            }
        }
        
        /// <summary>
        /// The number is passed straight through, with no managed-side check for zero or negative
        /// values.
        /// </summary>
        public void SetNumberOfContours(int number) {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericCutter_SetNumberOfContours_65(((vtkObjectBase_t*)(obj)), number);
            }
        }
        
        public int GetNumberOfContours() {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                return vtkGenericCutter_GetNumberOfContours_66(((vtkObjectBase_t*)(obj)));
            }
        }
        
        /// <summary>
        /// In VTK the values are spread evenly across the range, ends included. For example, 3
        /// values from -1 to 1 give -1, 0 and 1.
        /// </summary>
        public void GenerateValues(int numContours, double rangeStart, double rangeEnd) {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericCutter_GenerateValues_67(((vtkObjectBase_t*)(obj)), numContours, rangeStart, rangeEnd);
            }
        }
        
        /// <summary>
        /// The locator's native pointer is checked first, then this filter's. A failure in either
        /// throws ApplicationException before the native call is made.
        /// </summary>
        public void SetLocator(vtkPointLocator locator) {
            unsafe {
                IntPtr locatorPtr = locator.GetNativePointer();
                vtkPointLocator_t* locator_newname = ((vtkPointLocator_t*)(locatorPtr));
                if ((locator_newname == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr objPtr = this.GetNativePointer();
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericCutter_SetLocator_68(((vtkObjectBase_t*)(obj)), locator_newname);
            }
        }
        
        public void CreateDefaultLocator() {
            unsafe {
                vtkGenericCutter_t* obj = ((vtkGenericCutter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericCutter_CreateDefaultLocator_69(((vtkObjectBase_t*)(obj)));
            }
        }
        
        /// <summary>
        /// The base is built with false first, and the new native pointer is attached only
        /// afterwards. If creation fails, the finally block calls Dispose(true) and the exception
        /// propagates.
        /// </summary>
        public vtkGenericCutter() : 
                base(false) {
            bool created = false;
            try {
                unsafe {
                    vtkGenericCutter_t* ret = vtkGenericCutter_New_59();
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
        
        /// <summary>
        /// Creates no native object; donothing is only forwarded to the base constructor.
        /// </summary>
        public vtkGenericCutter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGenericCutter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Hides the inherited MarkAsConst with an empty private method, so calls made to
        /// MarkAsConst from inside this class do nothing.
        /// </summary>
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
                // A call with disposing false, as in the standard dispose pattern used from a
                // finalizer, is passed on unchanged.
                base.Dispose(false);
            }
        }
    }
}
