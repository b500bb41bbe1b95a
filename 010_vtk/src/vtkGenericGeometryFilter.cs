/*
 * Wraps a native geometry filter that outputs polygonal data, for use from managed code. Each
 * method resolves the native pointer, throws ApplicationException if it is null, and forwards its
 * arguments. SetExtent passes a bounding box of six numbers, and locator setup uses SetLocator or
 * CreateDefaultLocator. The parameterless constructor creates the native object. SafeDownCast
 * returns null when the native cast produces no object and otherwise wraps the result.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public partial class vtkGenericGeometryFilter : vtkPolyDataAlgorithm {
        public new string GetClassName() {
            unsafe {
                vtkGenericGeometryFilter_t* obj = ((vtkGenericGeometryFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret = vtkGenericGeometryFilter_GetClassName_37(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return Marshal.PtrToStringAnsi(retVal);
            }
        }
        
        public new vtkGenericGeometryFilter NewInstance() {
            unsafe {
                vtkGenericGeometryFilter_t* obj = ((vtkGenericGeometryFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericGeometryFilter_t* ret = vtkGenericGeometryFilter_NewInstance_38(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericGeometryFilter(retVal, false);
            }
        }
        
        /// <summary>
        /// The argument's native pointer must be non-zero, or ApplicationException is thrown. A
        /// null reference o throws NullReferenceException on its first access.
        /// </summary>
        public static new vtkGenericGeometryFilter SafeDownCast(vtkObject o) {
            unsafe {
                IntPtr objPtr = o.GetNativePointer();
                vtkObject_t* obj = ((vtkObject_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericGeometryFilter_t* ret = vtkGenericGeometryFilter_SafeDownCast_39(((vtkObjectBase_t*)(obj)));
                // A null from the native cast means the object is not of this native type, and the
                // caller receives null rather than a wrapper.
                if ((ret == null)) {
                    return null;
                }
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericGeometryFilter(retVal, false);
            }
        }
        
        /// <summary>
        /// The bounds come as min/max pairs per axis, in x, y, z order. For example, a box 10 wide,
        /// 5 deep and 2 high centred on z = 0 is SetExtent(0, 10, 0, 5, -1, 1).
        /// </summary>
        public void SetExtent(double xMin, double xMax, double yMin, double yMax, double zMin, double zMax) {
            unsafe {
                vtkGenericGeometryFilter_t* obj = ((vtkGenericGeometryFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericGeometryFilter_SetExtent_40(((vtkObjectBase_t*)(obj)), xMin, xMax, yMin, yMax, zMin, zMax);
            }
        }
        
        /// <summary>
        /// The locator is checked before this filter's own pointer, so a locator with no native
        /// object throws before the filter's pointer is read.
        /// </summary>
        public void SetLocator(vtkPointLocator locator) {
            unsafe {
                IntPtr locatorPtr = locator.GetNativePointer();
                vtkPointLocator_t* locator_newname = ((vtkPointLocator_t*)(locatorPtr));
                if ((locator_newname == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr objPtr = this.GetNativePointer();
                vtkGenericGeometryFilter_t* obj = ((vtkGenericGeometryFilter_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericGeometryFilter_SetLocator_41(((vtkObjectBase_t*)(obj)), locator_newname);
            }
        }
        
        public void CreateDefaultLocator() {
            unsafe {
                vtkGenericGeometryFilter_t* obj = ((vtkGenericGeometryFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericGeometryFilter_CreateDefaultLocator_42(((vtkObjectBase_t*)(obj)));
            }
        }
        
        /// <summary>
        /// Creates the native filter and adopts its pointer. On any exception before created is
        /// set, the finally block runs Dispose(true) and the exception continues to the caller.
        /// </summary>
        public vtkGenericGeometryFilter() : 
                base(false) {
            bool created = false;
            try {
                unsafe {
                    vtkGenericGeometryFilter_t* ret = vtkGenericGeometryFilter_New_36();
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
        
        public vtkGenericGeometryFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGenericGeometryFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private new void MarkAsConst() {
        }
        
        /// <summary>
        /// With no resources of its own, the class forwards both disposing values unchanged to the
        /// base Dispose.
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
