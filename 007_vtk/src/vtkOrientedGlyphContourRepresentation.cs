/*
 * Wraps a native contour representation derived from vtkContourRepresentation and lets callers set
 * and read two polygonal cursor shapes, a normal one and an active one. Each instance method
 * resolves m_instance through Module1.aat and throws ApplicationException on zero. The setters
 * resolve their vtkPolyData argument through Module1.ol before resolving this object. Each getter
 * wraps the returned native pointer in a new vtkPolyData, so callers get a fresh managed object on
 * every call.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public  class vtkOrientedGlyphContourRepresentation : vtkContourRepresentation {
        /// <summary>
        /// Copies the ANSI class name from the pointer Module1.jt returns; a zero pointer gives
        /// null from Marshal.PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName() {
            
            #line 16 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkOrientedGlyphContourRepresentation* op = ((global::vtkOrientedGlyphContourRepresentation*)Module1.aat(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 16 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 16 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* p =  ((sbyte*)Module1.jt(((global::vtkObjectBase*)(op))));
            IntPtr str = new IntPtr(((void*)(p)));
            return Marshal.PtrToStringAnsi(str);
        }
        
        /// <summary>
        /// Wraps the pointer from Module1.aau in a new object with bConst false on every call.
        /// </summary>
        public unsafe vtkOrientedGlyphContourRepresentation NewInstance() {
            
            #line 23 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkOrientedGlyphContourRepresentation* op = ((global::vtkOrientedGlyphContourRepresentation*)Module1.aat(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 23 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 23 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkOrientedGlyphContourRepresentation* result = Module1.aau(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkOrientedGlyphContourRepresentation(result_cast, false);
        }
        
        /// <summary>
        /// Static, so a null o throws NullReferenceException when its native pointer is read. The
        /// pointer must come back nonzero from Module1.ke; the aat result is then wrapped with
        /// bConst false.
        /// </summary>
        public static new unsafe vtkOrientedGlyphContourRepresentation SafeDownCast(vtkObject o) {
            
            #line 30 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkObject* op = ((global::vtkObject*)Module1.ke(((global::vtkObjectBase*)((o.GetNativePointer()).ToPointer()))));
            
            #line 30 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 30 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkOrientedGlyphContourRepresentation* result = Module1.aat(((global::vtkObjectBase*)(op)));
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkOrientedGlyphContourRepresentation(result_cast, false);
        }
        
        /// <summary>
        /// Resolves cursorShape through Module1.ol before this object, so a bad shape throws before
        /// m_instance is read, and a null shape throws NullReferenceException at GetNativePointer.
        /// Module1.aaw receives the representation pointer first and the shape pointer second.
        /// </summary>
        public unsafe void SetCursorShape(vtkPolyData cursorShape) {
            
            #line 36 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkPolyData* op = ((global::vtkPolyData*)Module1.ol(((global::vtkObjectBase*)((cursorShape.GetNativePointer()).ToPointer()))));
            
            #line 36 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 36 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            #line 36 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkOrientedGlyphContourRepresentation* op_native = ((global::vtkOrientedGlyphContourRepresentation*)Module1.aat(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 36 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op_native)) == IntPtr.Zero)) {
                
                #line 36 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aaw(op_native, op);
        }
        
        /// <summary>
        /// Builds a new vtkPolyData wrapper with bConst false around the pointer Module1.aax
        /// returns. Two calls give two distinct managed objects, even when the native pointer is
        /// the same, so compare the results by their native pointers rather than by reference.
        /// </summary>
        public unsafe vtkPolyData GetCursorShape() {
            
            #line 39 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkOrientedGlyphContourRepresentation* op = ((global::vtkOrientedGlyphContourRepresentation*)Module1.aat(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 39 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 39 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPolyData* result = Module1.aax(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkPolyData(result_cast, false);
        }
        
        /// <summary>
        /// Works like SetCursorShape, but passes the shape to Module1.aay instead of aaw. The
        /// argument is checked first, so a bad activeShape throws before this object is resolved.
        /// </summary>
        public unsafe void SetActiveCursorShape(vtkPolyData activeShape) {
            
            #line 42 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkPolyData* op = ((global::vtkPolyData*)Module1.ol(((global::vtkObjectBase*)((activeShape.GetNativePointer()).ToPointer()))));
            
            #line 42 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 42 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            #line 42 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkOrientedGlyphContourRepresentation* op_native = ((global::vtkOrientedGlyphContourRepresentation*)Module1.aat(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 42 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op_native)) == IntPtr.Zero)) {
                
                #line 42 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aay(op_native, op);
        }
        
        /// <summary>
        /// Wraps the pointer from Module1.aaz in a new vtkPolyData on every call with bConst false,
        /// so repeated calls never return the same managed reference.
        /// </summary>
        public unsafe vtkPolyData GetActiveCursorShape() {
            
            #line 46 "vtkOrientedGlyphContourRepresentation.cs"
            global::vtkOrientedGlyphContourRepresentation* op = ((global::vtkOrientedGlyphContourRepresentation*)Module1.aat(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 46 "vtkOrientedGlyphContourRepresentation.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 46 "vtkOrientedGlyphContourRepresentation.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPolyData* result = Module1.aaz(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkPolyData(result_cast, false);
        }
        
        #region Constructors and Destructors
        public unsafe vtkOrientedGlyphContourRepresentation() : 
                base(false) {
            // ret becomes true only after SetNativePointer returns. If Module1.aav or
            // SetNativePointer throws, the finally block runs Dispose(true) before the exception
            // leaves the constructor.
            bool ret = false;
            try {
                
                #line 10 "vtkOrientedGlyphContourRepresentation.cs"
                IntPtr ptr0 = new IntPtr(((void*)(Module1.aav())));
                
                #line 10 "vtkOrientedGlyphContourRepresentation.cs"
                this.SetNativePointer(ptr0);
                
                #line 10 "vtkOrientedGlyphContourRepresentation.cs"
                ret = true;
            }
            finally {
                
                #line 10 "vtkOrientedGlyphContourRepresentation.cs"
                if (!(ret)) {
                    
                    #line 10 "vtkOrientedGlyphContourRepresentation.cs"
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base and does not set a native pointer.
        /// </summary>
        public vtkOrientedGlyphContourRepresentation(bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast use this constructor with
        /// bConst false.
        /// </summary>
        public  vtkOrientedGlyphContourRepresentation(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Defines no cleanup of its own: both branches reach the base Dispose with the same flag,
        /// true through the finally of an empty try.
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
