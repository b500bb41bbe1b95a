/*
 * Wraps a native polygon painter object. Each instance method recasts the stored native pointer
 * m_instance to the painter type, throws ApplicationException if that cast yields null, and only
 * then forwards to a native function in Module1. Constructors either create a fresh native object
 * or wrap an existing pointer, and Dispose hands cleanup to the base wrapper.
 */
namespace vtk {
    /// <summary>
    /// vtkPolygonsPainter - painter to draw polydata polygons
    /// </summary>
    public class vtkPolygonsPainter : vtkPrimitivePainter {
        /// <summary>
        /// Returns a string that represents the name of the object (without
        /// any 'vtk' prefix).  Required by Python.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkPolygonsPainter* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            // The pointer is recast on every call, so a wrapper holding a native object of another
            // type fails here with ApplicationException instead of inside the native call.
            vtkReturn = Module1.vtkPolygonsPainterSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolygonsPainter*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The name comes from the base-level class-name function, so it reports the native
            // object's actual class; the returned ANSI C string is copied into a managed string.
            sbyte* retVal = ((sbyte*)(Module1.vtkObjectBaseGetClassName(((global::vtkObjectBase*)(((void*)(vtkReturn)))))));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ReturnAsIntPtr);
        }
        /// <summary>
        /// Returns a new instance of the same vtk class as this one.
        /// Used, for example, in prototype classes.  (Should be return type
        /// covariant.)
        /// </summary>
        public unsafe vtkPolygonsPainter NewInstance() {
            global::vtkPolygonsPainter* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPolygonsPainterSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPolygonsPainter*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The native side builds a new object of the same class, and it is wrapped with bConst
            // false, like every pointer returned in this class.
            global::vtkPolygonsPainter* retVal = ((global::vtkPolygonsPainter*)(Module1.vtkPolygonsPainterNewInstance(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkPolygonsPainter(ReturnAsIntPtr, false);
        }
        public static unsafe vtkPolygonsPainter SafeDownCast(vtkObject o) {
            global::vtkObject* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            // Passing null throws NullReferenceException at this GetNativePointer call, before any
            // native work.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(o)).GetNativePointer();
            // This first cast only requires a native vtkObject; narrowing to the painter type
            // happens in the next step, and that result is wrapped as returned.
            vtkReturn = Module1.vtkObjectSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkObject*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPolygonsPainter* retVal = ((global::vtkPolygonsPainter*)(Module1.vtkPolygonsPainterSafeDownCast(((global::vtkObjectBase*)(((void*)(vtkReturn)))))));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkPolygonsPainter(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Constructor.
        /// </summary>
        public unsafe vtkPolygonsPainter() : 
                base(false) {
            // createdOK stays false if creating or attaching the native object throws. The finally
            // block then releases the half-built wrapper through base.Dispose(true), and the
            // exception still propagates to the caller.
            bool createdOK = false;
            try {
                global::System.IntPtr tmp = new System.IntPtr(((void*)(Module1.vtkPolygonsPainterNew())));
                base.SetNativePointer(tmp);
                createdOK = true;
            }
            finally {
                if ((createdOK != true)) {
                    base.Dispose(true);
                }
            }
        }
        public vtkPolygonsPainter(bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native pointer without creating a new object; bConst is passed on to
        /// the base unchanged.
        /// </summary>
        public vtkPolygonsPainter(global::System.IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        private void XXXVTKCLEANERXXX() {
        }
        protected override void Dispose(bool a) {
            // Explicit disposal passes true to the base, and the try/finally makes the base run
            // even if work placed in the try block throws. The finalizer path passes false.
            if (a) {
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
