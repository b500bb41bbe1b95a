/*
 * Wraps a native object whose class derives from vtkPolyDataAlgorithm. Each instance method passes
 * m_instance through Module1.vh and throws ApplicationException on a zero result before its native
 * call. NewInstance and SafeDownCast return new wrappers with bConst false. Construction allocates
 * through Module1.vj and disposes the base if that fails.
 */
namespace vtk {
    public class vtkCellCenters : vtkPolyDataAlgorithm {
        /// <summary>
        /// Copies the name from Module1.qj with Marshal.PtrToStringAnsi, which gives null for a
        /// zero pointer.
        /// </summary>
        public unsafe string GetClassName() { global::vtkCellCenters* self; nint namePtr; sbyte* name; System.IntPtr instance = m_instance; self = global::Module1.vh((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } name = global::Module1.qj((global::vtkObjectBase*)self); namePtr = new System.IntPtr((void*)name); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr); }
        /// <summary>
        /// Wraps the Module1.vi result as is, giving a new managed object on every call.
        /// </summary>
        public unsafe vtkCellCenters NewInstance() { global::vtkCellCenters* self; nint resultPtr; global::vtkCellCenters* result; System.IntPtr instance = m_instance; self = global::Module1.vh((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.vi(self); resultPtr = new System.IntPtr((void*)result); return new vtkCellCenters(resultPtr, false); }
        public static unsafe vtkCellCenters SafeDownCast(vtkObject o) { global::vtkObject* obj; nint resultPtr; global::vtkCellCenters* result; System.IntPtr instance = o.GetNativePointer();
            // A zero result from py throws ApplicationException; otherwise the vh result is
            // wrapped. A null o fails earlier with NullReferenceException.
            obj = global::Module1.py((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)obj)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.vh((global::vtkObjectBase*)obj); resultPtr = new System.IntPtr((void*)result); return new vtkCellCenters(resultPtr, false); }
        public unsafe vtkCellCenters() : base(false) {
            // If vj or SetNativePointer throws, succeeded stays false and the finally block
            // disposes the base before the exception propagates.
            bool succeeded = false; try { nint native = new System.IntPtr((void*)global::Module1.vj()); base.SetNativePointer(native); succeeded = true; } finally { if (!succeeded) { base.Dispose(true); } } }
        public vtkCellCenters([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkCellCenters(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
        /// <summary>
        /// Forwards the disposing flag unchanged to the base in both branches.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) { if (disposing) { try { } finally { base.Dispose(true); } } else { base.Dispose(false); } } } }
