/*
 * Wraps a native line widget in a managed class so callers can read and set its two end points,
 * its resolution and its axis alignment, and hand it a vtkPolyData through GetPolyData. Each
 * instance method resolves m_instance through Module1.zn, throws ApplicationException when that
 * yields zero, and then passes the typed pointer to a single Module1 call. Values cross by copy:
 * setters pass scalars through unchanged, and the point getters copy three doubles into a fresh
 * managed array. The parameterless constructor stores a native pointer with SetNativePointer,
 * while the (IntPtr, bool) constructor wraps a pointer that already exists.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public  class vtkLineWidget : vtk3DWidget {
        /// <summary>
        /// Reads the class name as an ANSI C string from the pointer Module1.jt returns for this
        /// object and copies it into a managed string. Marshal.PtrToStringAnsi returns null for a
        /// zero pointer, so callers can get null back.
        /// </summary>
        public unsafe string GetClassName() {
            
            #line 16 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 16 "vtkLineWidget.cs"
            // Zero means m_instance did not resolve to this native class. Throwing here keeps a
            // zero pointer out of the Module1 call below, and every other instance method makes
            // the same check.
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 16 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* p =  ((sbyte*)Module1.jt(((global::vtkObjectBase*)(op))));
            IntPtr str = new IntPtr(((void*)(p)));
            return Marshal.PtrToStringAnsi(str);
        }
        
        /// <summary>
        /// Wraps the pointer that Module1.zo returns for this object in a new managed vtkLineWidget
        /// with bConst false. Every call builds a separate wrapper object.
        /// </summary>
        public unsafe vtkLineWidget NewInstance() {
            
            #line 23 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 23 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 23 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLineWidget* result = Module1.zo(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLineWidget(result_cast, false);
        }
        
        /// <summary>
        /// This method is static, so it reads the argument's pointer rather than this instance's. A
        /// null o throws NullReferenceException at GetNativePointer. A failed vtkObject cast throws
        /// ApplicationException; a failed cast to this class returns null.
        /// </summary>
        public static new unsafe vtkLineWidget SafeDownCast(vtkObject o) {
            
            #line 30 "vtkLineWidget.cs"
            // The argument is resolved as a vtkObject through Module1.ke first, and only that
            // pointer is then passed to zn for the class-specific test.
            global::vtkObject* op = ((global::vtkObject*)Module1.ke(((global::vtkObjectBase*)((o.GetNativePointer()).ToPointer()))));
            
            #line 30 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 30 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLineWidget* result = Module1.zn(((global::vtkObjectBase*)(op)));
            if ((((IntPtr)(result)) == IntPtr.Zero)) {
                return null;
            }
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLineWidget(result_cast, false);
        }
        
        /// <summary>
        /// Passes r to the native object unchanged. The managed side does no range check, so zero
        /// or negative values reach native code as given.
        /// </summary>
        public unsafe void SetResolution(int r) {
            
            #line 36 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 36 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 36 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.zp(op, r);
        }
        
        /// <summary>
        /// Reads the value from native code on every call. The wrapper keeps no cached copy, so the
        /// result reflects the native state at the moment of the call.
        /// </summary>
        public unsafe int GetResolution() {
            
            #line 39 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 39 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 39 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.zq(op);
        }
        
        /// <summary>
        /// The coordinates go to native code as three separate doubles in x, y, z order rather than
        /// as an array.
        /// </summary>
        public unsafe void SetPoint1(double x, double y, double z) {
            
            #line 42 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 42 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 42 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.zr(op, x, y, z);
        }
        
        /// <summary>
        /// Copies exactly three doubles from the native pointer into a new array, so the caller
        /// owns the result and later native changes do not show in it. For a native point (1, 2, 3)
        /// the loop runs with _i0 = 0, 1, 2 and yields {1, 2, 3}.
        /// </summary>
        public unsafe double[] GetPoint1() {
            
            #line 46 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 46 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 46 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            double* _v0 = Module1.zs(op);
            // The length is fixed at 3, so the buffer behind _v0 must hold at least three doubles
            // for the reads below.
            double[] val = new double[3];
            uint _i0 = 0;
            for (
            ; (_i0 < 3); 
            _i0 = (_i0 + 1)) {
                val[_i0] = _v0[_i0];
            }
            return val;
        }
        
        /// <summary>
        /// Follows the same pattern as SetPoint1 but calls Module1.zt instead of zr.
        /// </summary>
        public unsafe void SetPoint2(double x, double y, double z) {
            
            #line 52 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 52 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 52 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.zt(op, x, y, z);
        }
        
        /// <summary>
        /// Copies three doubles from the pointer Module1.zu returns, in the same way as GetPoint1.
        /// Two calls return two separate arrays, even when made back to back.
        /// </summary>
        public unsafe double[] GetPoint2() {
            
            #line 56 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 56 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 56 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            double* _v0 = Module1.zu(op);
            double[] val = new double[3];
            uint _i0 = 0;
            for (
            ; (_i0 < 3); 
            _i0 = (_i0 + 1)) {
                val[_i0] = _v0[_i0];
            }
            return val;
        }
        
        /// <summary>
        /// Takes no arguments. The four SetAlignTo methods differ only in the Module1 call they
        /// make (zv, zw, zx or zy), and each passes nothing but the widget pointer.
        /// </summary>
        public unsafe void SetAlignToXAxis() {
            
            #line 62 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 62 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 62 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.zv(op);
        }
        
        public unsafe void SetAlignToYAxis() {
            
            #line 65 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 65 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 65 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.zw(op);
        }
        
        public unsafe void SetAlignToZAxis() {
            
            #line 68 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 68 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 68 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.zx(op);
        }
        
        public unsafe void SetAlignToNone() {
            
            #line 71 "vtkLineWidget.cs"
            global::vtkLineWidget* op = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 71 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 71 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.zy(op);
        }
        
        /// <summary>
        /// Resolves pd before this widget, so a pd that fails the check throws before m_instance is
        /// read, and a null pd throws NullReferenceException at GetNativePointer. Both pointers
        /// then go to Module1.aaa, with the widget pointer first.
        /// </summary>
        public unsafe void GetPolyData(vtkPolyData pd) {
            
            #line 74 "vtkLineWidget.cs"
            global::vtkPolyData* op = ((global::vtkPolyData*)Module1.ol(((global::vtkObjectBase*)((pd.GetNativePointer()).ToPointer()))));
            
            #line 74 "vtkLineWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 74 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            #line 74 "vtkLineWidget.cs"
            global::vtkLineWidget* op_native = ((global::vtkLineWidget*)Module1.zn(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 74 "vtkLineWidget.cs"
            if ((((IntPtr)(op_native)) == IntPtr.Zero)) {
                
                #line 74 "vtkLineWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aaa(op_native, op);
        }
        
        #region Constructors and Destructors
        /// <summary>
        /// Passes false to the base constructor and then installs a native pointer itself, storing
        /// the pointer Module1.zz returns through SetNativePointer.
        /// </summary>
        public unsafe vtkLineWidget() : 
                base(false) {
            // ret becomes true only after SetNativePointer returns. If either call throws, the
            // finally block sees false and runs Dispose(true) before the exception leaves the
            // constructor.
            bool ret = false;
            try {
                
                #line 10 "vtkLineWidget.cs"
                IntPtr ptr0 = new IntPtr(((void*)(Module1.zz())));
                
                #line 10 "vtkLineWidget.cs"
                this.SetNativePointer(ptr0);
                
                #line 10 "vtkLineWidget.cs"
                ret = true;
            }
            finally {
                
                #line 10 "vtkLineWidget.cs"
                if (!(ret)) {
                    
                    #line 10 "vtkLineWidget.cs"
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base constructor and does nothing else, so this constructor
        /// sets no native pointer.
        /// </summary>
        public  vtkLineWidget(bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer. NewInstance and SafeDownCast both build their results
        /// through this constructor with bConst false.
        /// </summary>
        public  vtkLineWidget(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Adds no cleanup of its own. When disposing is true, base.Dispose(true) runs from the
        /// finally of an empty try; when it is false, base.Dispose(false) is called directly.
        /// Either way the flag reaches the base unchanged.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (disposing) {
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
        #endregion
    }
}
