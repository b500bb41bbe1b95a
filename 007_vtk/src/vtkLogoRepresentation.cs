/*
 * Wraps a native logo representation that derives from vtkBorderRepresentation, and exposes only
 * its class name, a new instance and a checked cast. GetClassName and NewInstance resolve
 * m_instance through Module1.aaf and throw ApplicationException on zero. SafeDownCast runs its
 * argument through Module1.ke first and then through aaf. vtkLogoWidget.SetRepresentation applies
 * the same aaf step to its argument.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public  class vtkLogoRepresentation : vtkBorderRepresentation {
        /// <summary>
        /// Copies the ANSI class name from the pointer Module1.jt returns; Marshal.PtrToStringAnsi
        /// gives null if that pointer is zero.
        /// </summary>
        public unsafe string GetClassName() {
            
            #line 16 "vtkLogoRepresentation.cs"
            global::vtkLogoRepresentation* op = ((global::vtkLogoRepresentation*)Module1.aaf(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 16 "vtkLogoRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 16 "vtkLogoRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* p =  ((sbyte*)Module1.jt(((global::vtkObjectBase*)(op))));
            IntPtr str = new IntPtr(((void*)(p)));
            return Marshal.PtrToStringAnsi(str);
        }
        
        /// <summary>
        /// Wraps the pointer returned by Module1.aag in a new managed object with bConst false, so
        /// every call yields a distinct wrapper.
        /// </summary>
        public unsafe vtkLogoRepresentation NewInstance() {
            
            #line 23 "vtkLogoRepresentation.cs"
            global::vtkLogoRepresentation* op = ((global::vtkLogoRepresentation*)Module1.aaf(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 23 "vtkLogoRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 23 "vtkLogoRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLogoRepresentation* result = Module1.aag(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLogoRepresentation(result_cast, false);
        }
        
        /// <summary>
        /// Static, and reads the pointer of o, so a null o throws NullReferenceException. A zero
        /// from Module1.ke throws ApplicationException; the pointer from aaf is then wrapped with
        /// bConst false.
        /// </summary>
        public static new unsafe vtkLogoRepresentation SafeDownCast(vtkObject o) {
            
            #line 30 "vtkLogoRepresentation.cs"
            global::vtkObject* op = ((global::vtkObject*)Module1.ke(((global::vtkObjectBase*)((o.GetNativePointer()).ToPointer()))));
            
            #line 30 "vtkLogoRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 30 "vtkLogoRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkLogoRepresentation* result = Module1.aaf(((global::vtkObjectBase*)(op)));
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkLogoRepresentation(result_cast, false);
        }
        
        #region Constructors and Destructors
        public unsafe vtkLogoRepresentation() : 
                base(false) {
            // ret is set only after SetNativePointer succeeds. If Module1.aah or SetNativePointer
            // throws, the finally block disposes the partly built object before the exception
            // propagates.
            bool ret = false;
            try {
                
                #line 10 "vtkLogoRepresentation.cs"
                IntPtr ptr0 = new IntPtr(((void*)(Module1.aah())));
                
                #line 10 "vtkLogoRepresentation.cs"
                this.SetNativePointer(ptr0);
                
                #line 10 "vtkLogoRepresentation.cs"
                ret = true;
            }
            finally {
                
                #line 10 "vtkLogoRepresentation.cs"
                if (!(ret)) {
                    
                    #line 10 "vtkLogoRepresentation.cs"
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing through to the base and sets no native pointer.
        /// </summary>
        public  vtkLogoRepresentation(bool donothing) : 
                base(donothing) {
        }
        
        public  vtkLogoRepresentation(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Defines no cleanup of its own, so both branches end in the base Dispose with the same
        /// flag.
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
