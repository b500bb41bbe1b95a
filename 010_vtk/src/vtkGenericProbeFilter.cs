/*
 * Lets managed code use a native probe filter built on the data-set algorithm base. Besides its
 * regular input, it takes a second data set through SetSource, which GetSource reads back as a new
 * managed wrapper. Each method resolves the native pointer, throws ApplicationException if it is
 * null, and calls the matching native entry point. The parameterless constructor creates the
 * native object that all of these act on.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public partial class vtkGenericProbeFilter : vtkDataSetAlgorithm {
        public new string GetClassName() {
            unsafe {
                vtkGenericProbeFilter_t* obj = ((vtkGenericProbeFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret = vtkGenericProbeFilter_GetClassName_50(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return Marshal.PtrToStringAnsi(retVal);
            }
        }
        
        public new vtkGenericProbeFilter NewInstance() {
            unsafe {
                vtkGenericProbeFilter_t* obj = ((vtkGenericProbeFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericProbeFilter_t* ret = vtkGenericProbeFilter_NewInstance_51(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericProbeFilter(retVal, false);
            }
        }
        
        public static new vtkGenericProbeFilter SafeDownCast(vtkObject o) {
            unsafe {
                IntPtr objPtr = o.GetNativePointer();
                vtkObject_t* obj = ((vtkObject_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericProbeFilter_t* ret = vtkGenericProbeFilter_SafeDownCast_52(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericProbeFilter(retVal, false);
            }
        }
        
        /// <summary>
        /// The source's native pointer is validated before this filter's. A source wrapper with a
        /// zero pointer throws ApplicationException, and a null reference throws
        /// NullReferenceException.
        /// </summary>
        public void SetSource(vtkGenericDataSet source) {
            unsafe {
                IntPtr sourcePtr = source.GetNativePointer();
                vtkGenericDataSet_t* source_newname = ((vtkGenericDataSet_t*)(sourcePtr));
                if ((source_newname == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr objPtr = this.GetNativePointer();
                vtkGenericProbeFilter_t* obj = ((vtkGenericProbeFilter_t*)(objPtr));
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericProbeFilter_SetSource_53(((vtkObjectBase_t*)(obj)), source_newname);
            }
        }
        
        /// <summary>
        /// A new managed vtkGenericDataSet is created on each call around the returned pointer,
        /// with the const flag false. Two calls therefore give two distinct managed objects even
        /// for the same native source.
        /// </summary>
        public vtkGenericDataSet GetSource() {
            unsafe {
                vtkGenericProbeFilter_t* obj = ((vtkGenericProbeFilter_t*)this.GetCxxPtr());
                if ((obj == null)) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkGenericDataSet_t* ret = vtkGenericProbeFilter_GetSource_54(((vtkObjectBase_t*)(obj)));
                IntPtr retVal = new IntPtr(ret);
                return new vtkGenericDataSet(retVal, false);
            }
        }
        
        /// <summary>
        /// If the native creation or SetNativePointer throws, created is still false and
        /// Dispose(true) undoes the partial setup before the exception propagates.
        /// </summary>
        public vtkGenericProbeFilter() : 
                base(false) {
            bool created = false;
            try {
                unsafe {
                    vtkGenericProbeFilter_t* ret = vtkGenericProbeFilter_New_49();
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
        /// Only forwards donothing to the base; no native object is created.
        /// </summary>
        public vtkGenericProbeFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkGenericProbeFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private new void MarkAsConst() {
        }
        
        /// <summary>
        /// Nothing is held at this level, so both branches pass the disposing flag through to the
        /// base unchanged.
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
