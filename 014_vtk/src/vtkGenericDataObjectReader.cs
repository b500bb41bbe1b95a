/*
 * Wraps a native generic data object reader and hands its output back as whichever managed data
 * type the caller asks for. Each output getter follows the same steps: cast m_instance to the
 * native reader type, throw ApplicationException if that gives null, call the matching Module1
 * function, and wrap the returned pointer in a new object of the requested type with bConst false.
 * The managed type is fixed by which getter is called, not by inspecting the output, so the caller
 * picks the getter that matches the data the reader produced.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkGenericDataObjectReader : vtkDataReader {
        
        /// <summary>
        /// Returns a managed copy of the class name that the native object reports, read as a
        /// null-terminated ANSI string.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkGenericDataObjectReader* tempReturn592 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn592 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn593 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)(tempReturn592)));
            IntPtr tempReturn594 = new IntPtr(((void*)(tempReturn593)));
            return Marshal.PtrToStringAnsi(tempReturn594);
        }
        
        /// <summary>
        /// Creates a new native object through the native NewInstance of the cast pointer and wraps
        /// it as a generic data object reader.
        /// </summary>
        public unsafe vtkGenericDataObjectReader NewInstance() {
            global::vtkGenericDataObjectReader* tempReturn1109 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1109 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGenericDataObjectReader* tempReturn1110 = Module1.vtkGenericDataObjectReader_NewInstance(tempReturn1109);
            IntPtr tempReturn1111 = new IntPtr(((void*)(tempReturn1110)));
            return new vtkGenericDataObjectReader(tempReturn1111, false);
        }
        
        /// <summary>
        /// o must be non-null, since its native pointer is read by a member call. If the native
        /// object is not a vtkObject, the first cast fails and ApplicationException is thrown;
        /// otherwise the pointer from the reader cast is wrapped.
        /// </summary>
        public static unsafe vtkGenericDataObjectReader SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn1112 = Module1.vtkObject_SafeDownCast(((global::vtkObjectBase*)(((vtkObjectBase)(o)).GetNativePointer().ToPointer())));
            if ((tempReturn1112 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGenericDataObjectReader* tempReturn1113 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(tempReturn1112)));
            IntPtr tempReturn1114 = new IntPtr(((void*)(tempReturn1113)));
            return new vtkGenericDataObjectReader(tempReturn1114, false);
        }
        
        /// <summary>
        /// idx reaches the native GetOutput unchanged, and this wrapper adds no range check of its
        /// own. The result is typed only as the base vtkDataObject.
        /// </summary>
        public unsafe vtkDataObject GetOutput(int idx) {
            global::vtkGenericDataObjectReader* tempReturn453 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn453 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkDataObject* tempReturn454 = Module1.vtkGenericDataObjectReader_GetOutput(tempReturn453, idx);
            IntPtr tempReturn455 = new IntPtr(((void*)(tempReturn454)));
            return new vtkDataObject(tempReturn455, false);
        }
        
        /// <summary>
        /// Parameterless overload that calls the native GetOutput with no index. Like the indexed
        /// form, it returns a plain vtkDataObject wrapper.
        /// </summary>
        public unsafe vtkDataObject GetOutput() {
            global::vtkGenericDataObjectReader* tempReturn963 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn963 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkDataObject* tempReturn964 = Module1.vtkGenericDataObjectReader_GetOutput(tempReturn963);
            IntPtr tempReturn965 = new IntPtr(((void*)(tempReturn964)));
            return new vtkDataObject(tempReturn965, false);
        }
        
        /// <summary>
        /// Wraps the native graph output as vtkGraph; a new wrapper object is created on every
        /// call.
        /// </summary>
        public unsafe vtkGraph GetGraphOutput() {
            global::vtkGenericDataObjectReader* tempReturn687 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn687 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkGraph* tempReturn688 = Module1.vtkGenericDataObjectReader_GetGraphOutput(tempReturn687);
            IntPtr tempReturn689 = new IntPtr(((void*)(tempReturn688)));
            return new vtkGraph(tempReturn689, false);
        }
        
        /// <summary>
        /// Same three steps as the other typed getters, ending in a vtkPolyData wrapper around the
        /// native result.
        /// </summary>
        public unsafe vtkPolyData GetPolyDataOutput() {
            global::vtkGenericDataObjectReader* tempReturn743 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn743 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPolyData* tempReturn744 = Module1.vtkGenericDataObjectReader_GetPolyDataOutput(tempReturn743);
            IntPtr tempReturn745 = new IntPtr(((void*)(tempReturn744)));
            return new vtkPolyData(tempReturn745, false);
        }
        
        /// <summary>
        /// Returns the native rectilinear grid output; the pointer is wrapped as returned, with
        /// bConst false.
        /// </summary>
        public unsafe vtkRectilinearGrid GetRectilinearGridOutput() {
            global::vtkGenericDataObjectReader* tempReturn1487 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1487 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkRectilinearGrid* tempReturn1488 = Module1.vtkGenericDataObjectReader_GetRectilinearGridOutput(tempReturn1487);
            IntPtr tempReturn1489 = new IntPtr(((void*)(tempReturn1488)));
            return new vtkRectilinearGrid(tempReturn1489, false);
        }
        
        /// <summary>
        /// Structured grid form of the output, wrapped in a new vtkStructuredGrid on each call.
        /// </summary>
        public unsafe vtkStructuredGrid GetStructuredGridOutput() {
            global::vtkGenericDataObjectReader* tempReturn1739 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1739 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkStructuredGrid* tempReturn1740 = Module1.vtkGenericDataObjectReader_GetStructuredGridOutput(tempReturn1739);
            IntPtr tempReturn1741 = new IntPtr(((void*)(tempReturn1740)));
            return new vtkStructuredGrid(tempReturn1741, false);
        }
        
        /// <summary>
        /// Structured points form of the output. The wrapper type is chosen here, not derived from
        /// the data that was read.
        /// </summary>
        public unsafe vtkStructuredPoints GetStructuredPointsOutput() {
            global::vtkGenericDataObjectReader* tempReturn995 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn995 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkStructuredPoints* tempReturn996 = Module1.vtkGenericDataObjectReader_GetStructuredPointsOutput(tempReturn995);
            IntPtr tempReturn997 = new IntPtr(((void*)(tempReturn996)));
            return new vtkStructuredPoints(tempReturn997, false);
        }
        
        /// <summary>
        /// Table form of the output, wrapped as vtkTable with bConst false.
        /// </summary>
        public unsafe vtkTable GetTableOutput() {
            global::vtkGenericDataObjectReader* tempReturn1029 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1029 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTable* tempReturn1030 = Module1.vtkGenericDataObjectReader_GetTableOutput(tempReturn1029);
            IntPtr tempReturn1031 = new IntPtr(((void*)(tempReturn1030)));
            return new vtkTable(tempReturn1031, false);
        }
        
        /// <summary>
        /// Tree form of the output, returned inside a new vtkTree wrapper.
        /// </summary>
        public unsafe vtkTree GetTreeOutput() {
            global::vtkGenericDataObjectReader* tempReturn1351 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1351 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTree* tempReturn1352 = Module1.vtkGenericDataObjectReader_GetTreeOutput(tempReturn1351);
            IntPtr tempReturn1353 = new IntPtr(((void*)(tempReturn1352)));
            return new vtkTree(tempReturn1353, false);
        }
        
        /// <summary>
        /// Unstructured grid form of the output, returned inside a new vtkUnstructuredGrid wrapper.
        /// </summary>
        public unsafe vtkUnstructuredGrid GetUnstructuredGridOutput() {
            global::vtkGenericDataObjectReader* tempReturn1461 = Module1.vtkGenericDataObjectReader_SafeDownCast(((global::vtkObjectBase*)(this.m_instance.ToPointer())));
            if ((tempReturn1461 == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkUnstructuredGrid* tempReturn1462 = Module1.vtkGenericDataObjectReader_GetUnstructuredGridOutput(tempReturn1461);
            IntPtr tempReturn1463 = new IntPtr(((void*)(tempReturn1462)));
            return new vtkUnstructuredGrid(tempReturn1463, false);
        }
        
        public unsafe vtkGenericDataObjectReader() : 
                base(false) {
            // firstCall becomes true only after the native reader is created and stored. If either
            // step throws, the finally block disposes this wrapper before the exception
            // propagates.
            bool firstCall = false;
            try {
                IntPtr tempReturn1000 = new IntPtr(((void*)(Module1.vtkGenericDataObjectReader_New())));
                base.SetNativePointer(tempReturn1000);
                firstCall = true;
            }
            finally {
                if ((firstCall != true)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to the base constructor and creates no native object here.
        /// </summary>
        public vtkGenericDataObjectReader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Adopts an existing native pointer by passing both arguments to the base constructor
        /// unchanged. The getters in this class always pass false for bConst.
        /// </summary>
        public vtkGenericDataObjectReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void vtkGenericDataObjectReader_destructhelper() {
        }
        
        /// <summary>
        /// With disposing true, the base call sits in a finally block so it runs even if the try
        /// part throws; otherwise base.Dispose(false) is called directly.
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
