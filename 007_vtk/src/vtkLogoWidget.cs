/*
 * Wraps a native logo widget built on vtkBorderWidget and lets callers attach a
 * vtkLogoRepresentation. Each instance method resolves m_instance through Module1.aai, throws
 * ApplicationException on zero, and then makes a single Module1 call. NewInstance and SafeDownCast
 * return new vtkLogoWidget wrappers with bConst false around the pointers they receive.
 * SetRepresentation resolves the representation through the same Module1.aaf step that
 * vtkLogoRepresentation uses on itself.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public  class vtkLogoWidget : vtkBorderWidget {
        /// <summary>
        /// Copies the ANSI class name from the pointer Module1.jt returns; a zero pointer yields
        /// null from Marshal.PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName() {
            
            #line 16 "vtkLogoWidget.cs"
            global::vtkLogoWidget* op = ((global::vtkLogoWidget*)Module1.aai(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 16 "vtkLogoWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 16 "vtkLogoWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* p =  ((sbyte*)Module1.jt(((global::vtkObjectBase*)(op))));
            IntPtr str = new IntPtr(((void*)(p)));
            return Marshal.PtrToStringAnsi(str);
        }
        
        /// <summary>
        /// Builds a new wrapper around the pointer from Module1.aaj on every call, with bConst
        /// false.
        /// </summary>
        public unsafe vtkLogoWidget NewInstance() {
            
            #line 23 "vtkLogoWidget.cs"
            global::vtkLogoWidget* op = ((global::vtkLogoWidget*)Module1.aai(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 23 "vtkLogoWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 23 "vtkLogoWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLogoWidget* result = Module1.aaj(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLogoWidget(result_cast, false);
        }
        
        /// <summary>
        /// Static, so it uses the native pointer of o; a null o throws NullReferenceException. The
        /// pointer must come back nonzero from Module1.ke, after which the aai result is wrapped
        /// with bConst false.
        /// </summary>
        public static new unsafe vtkLogoWidget SafeDownCast(vtkObject o) {
            
            #line 30 "vtkLogoWidget.cs"
            global::vtkObject* op = ((global::vtkObject*)Module1.ke(((global::vtkObjectBase*)((o.GetNativePointer()).ToPointer()))));
            
            #line 30 "vtkLogoWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 30 "vtkLogoWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLogoWidget* result = Module1.aai(((global::vtkObjectBase*)(op)));
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLogoWidget(result_cast, false);
        }
        
        /// <summary>
        /// Resolves r through Module1.aaf before resolving this widget, so a bad r throws first,
        /// and a null r throws NullReferenceException at GetNativePointer. Module1.aak takes the
        /// widget pointer first and the representation second.
        /// </summary>
        public unsafe void SetRepresentation(vtkLogoRepresentation r) {
            
            #line 36 "vtkLogoWidget.cs"
            global::vtkLogoRepresentation* op = ((global::vtkLogoRepresentation*)Module1.aaf(((global::vtkObjectBase*)((r.GetNativePointer()).ToPointer()))));
            
            #line 36 "vtkLogoWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 36 "vtkLogoWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            #line 36 "vtkLogoWidget.cs"
            global::vtkLogoWidget* op_native = ((global::vtkLogoWidget*)Module1.aai(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 36 "vtkLogoWidget.cs"
            if ((((IntPtr)(op_native)) == IntPtr.Zero)) {
                
                #line 36 "vtkLogoWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aak(op_native, op);
        }
        
        #region Constructors and Destructors
        public unsafe vtkLogoWidget() : 
                base(false) {
            // ret turns true only after SetNativePointer returns. Any exception from Module1.aal
            // or SetNativePointer leaves ret false, so the finally block runs Dispose(true) before
            // the exception leaves the constructor.
            bool ret = false;
            try {
                
                #line 10 "vtkLogoWidget.cs"
                IntPtr ptr0 = new IntPtr(((void*)(Module1.aal())));
                
                #line 10 "vtkLogoWidget.cs"
                this.SetNativePointer(ptr0);
                
                #line 10 "vtkLogoWidget.cs"
                ret = true;
            }
            finally {
                
                #line 10 "vtkLogoWidget.cs"
                if (!(ret)) {
                    
                    #line 10 "vtkLogoWidget.cs"
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing to the base and sets no native pointer of its own.
        /// </summary>
        public vtkLogoWidget(bool donothing) : 
                base(donothing) {
        }
        
        public  vtkLogoWidget(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Has no cleanup of its own: disposing true reaches base.Dispose(true) through an empty
        /// try, and false calls base.Dispose(false).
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
