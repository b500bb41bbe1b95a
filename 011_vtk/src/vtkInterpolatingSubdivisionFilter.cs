/*
 * Wraps a native object whose class derives from vtkPolyDataAlgorithm and serves as the base of
 * vtkButterflySubdivisionFilter. Each instance method passes m_instance through Module1.awv and
 * throws ApplicationException on a zero result. Construction allocates through Module1.rh and
 * disposes the base on failure. Disposal runs ReleaseManaged before releasing the base.
 */
namespace vtk {
    public class vtkInterpolatingSubdivisionFilter : vtkPolyDataAlgorithm {
        /// <summary>
        /// Copies the name from Module1.qj with Marshal.PtrToStringAnsi, which gives null for a
        /// zero pointer.
        /// </summary>
        public unsafe string GetClassName() { global::vtkInterpolatingSubdivisionFilter* self; nint namePtr; sbyte* name; System.IntPtr instance = m_instance; self = global::Module1.awv((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } name = global::Module1.qj((global::vtkObjectBase*)self); namePtr = new System.IntPtr((void*)name); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr); }
        /// <summary>
        /// Wraps the Module1.aww result as is with bConst false, so each call yields a distinct
        /// managed object.
        /// </summary>
        public unsafe vtkInterpolatingSubdivisionFilter NewInstance() { global::vtkInterpolatingSubdivisionFilter* self; nint resultPtr; global::vtkInterpolatingSubdivisionFilter* result; System.IntPtr instance = m_instance; self = global::Module1.awv((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.aww(self); resultPtr = new System.IntPtr((void*)result); return new vtkInterpolatingSubdivisionFilter(resultPtr, false); }
        public unsafe vtkInterpolatingSubdivisionFilter() : base(false) {
            // A throw from rh or SetNativePointer leaves succeeded false, so the base is disposed
            // before the exception propagates.
            bool succeeded = false; try { nint native = new System.IntPtr((void*)global::Module1.rh()); base.SetNativePointer(native); succeeded = true; } finally { if (!succeeded) { base.Dispose(true); } } }
        public vtkInterpolatingSubdivisionFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkInterpolatingSubdivisionFilter(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
        private void ReleaseManaged() { }
        /// <summary>
        /// ReleaseManaged sits in the try, so base.Dispose(true) still runs if it throws. The
        /// finalizer path, with disposing false, skips ReleaseManaged and goes straight to the
        /// base.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) { if (disposing) { try { ReleaseManaged(); } finally { base.Dispose(true); } } else { base.Dispose(false); } } } }
