/*
 * Wraps a native widget of the vtkAbstractWidget family and lets callers attach a
 * vtkLineRepresentation to it. Each instance method resolves m_instance through Module1.aab,
 * throws ApplicationException when the result is zero, and then makes one Module1 call.
 * NewInstance and SafeDownCast wrap the native pointers they get back in new vtkLineWidget2
 * objects built with bConst false.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public  class vtkLineWidget2 : vtkAbstractWidget {
        /// <summary>
        /// Copies the ANSI class name from the pointer Module1.jt yields. A zero pointer makes
        /// Marshal.PtrToStringAnsi return null.
        /// </summary>
        public unsafe string GetClassName() {
            
            #line 16 "vtkLineWidget2.cs"
            global::vtkLineWidget2* op = ((global::vtkLineWidget2*)Module1.aab(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 16 "vtkLineWidget2.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 16 "vtkLineWidget2.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* p =  ((sbyte*)Module1.jt(((global::vtkObjectBase*)(op))));
            IntPtr str = new IntPtr(((void*)(p)));
            return Marshal.PtrToStringAnsi(str);
        }
        
        /// <summary>
        /// Each call wraps the pointer from Module1.aac in a new managed object, so repeated calls
        /// never return the same wrapper.
        /// </summary>
        public unsafe vtkLineWidget2 NewInstance() {
            
            #line 23 "vtkLineWidget2.cs"
            global::vtkLineWidget2* op = ((global::vtkLineWidget2*)Module1.aab(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 23 "vtkLineWidget2.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 23 "vtkLineWidget2.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLineWidget2* result = Module1.aac(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLineWidget2(result_cast, false);
        }
        
        /// <summary>
        /// Static, so it reads the native pointer of o and not of this instance, and a null o
        /// throws NullReferenceException. The pointer must pass Module1.ke without yielding zero;
        /// the result of aab is then wrapped with bConst false.
        /// </summary>
        public static new unsafe vtkLineWidget2 SafeDownCast(vtkObject o) {
            
            #line 30 "vtkLineWidget2.cs"
            global::vtkObject* op = ((global::vtkObject*)Module1.ke(((global::vtkObjectBase*)((o.GetNativePointer()).ToPointer()))));
            
            #line 30 "vtkLineWidget2.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 30 "vtkLineWidget2.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLineWidget2* result = Module1.aab(((global::vtkObjectBase*)(op)));
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLineWidget2(result_cast, false);
        }
        
        /// <summary>
        /// Checks r before this widget, so a bad r throws before m_instance is read, and a null r
        /// throws NullReferenceException at GetNativePointer. Module1.aad then receives the widget
        /// pointer first and the representation pointer second.
        /// </summary>
        public unsafe void SetRepresentation(vtkLineRepresentation r) {
            
            #line 36 "vtkLineWidget2.cs"
            global::vtkLineRepresentation* op = ((global::vtkLineRepresentation*)Module1.yw(((global::vtkObjectBase*)((r.GetNativePointer()).ToPointer()))));
            
            #line 36 "vtkLineWidget2.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 36 "vtkLineWidget2.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            #line 36 "vtkLineWidget2.cs"
            global::vtkLineWidget2* op_native = ((global::vtkLineWidget2*)Module1.aab(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 36 "vtkLineWidget2.cs"
            if ((((IntPtr)(op_native)) == IntPtr.Zero)) {
                
                #line 36 "vtkLineWidget2.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aad(op_native, op);
        }
        
        #region Constructors and Destructors
        public unsafe vtkLineWidget2() : 
                base(false) {
            // ret becomes true only once SetNativePointer returns. If Module1.aae or
            // SetNativePointer throws, the finally block runs Dispose(true) on the half-built
            // wrapper.
            bool ret = false;
            try {
                
                #line 10 "vtkLineWidget2.cs"
                IntPtr ptr0 = new IntPtr(((void*)(Module1.aae())));
                
                #line 10 "vtkLineWidget2.cs"
                this.SetNativePointer(ptr0);
                
                #line 10 "vtkLineWidget2.cs"
                ret = true;
            }
            finally {
                
                #line 10 "vtkLineWidget2.cs"
                if (!(ret)) {
                    
                    #line 10 "vtkLineWidget2.cs"
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base and sets no native pointer.
        /// </summary>
        public vtkLineWidget2(bool donothing) : 
                base(donothing) {
        }
        
        public  vtkLineWidget2(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Adds no cleanup of its own and always passes the disposing flag on to the base
        /// unchanged.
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
