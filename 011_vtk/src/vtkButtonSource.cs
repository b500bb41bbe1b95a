/*
 * Wraps a native object whose class derives from vtkPolyDataAlgorithm. Each instance method passes
 * m_instance through Module1.vb and throws ApplicationException on a zero result before its native
 * call. Two argument-less setters each map to a single native function. Construction allocates
 * through Module1.rh and disposes the base on failure.
 */
namespace vtk {
    public class vtkButtonSource : vtkPolyDataAlgorithm {
        /// <summary>
        /// Copies the name from Module1.qj with Marshal.PtrToStringAnsi, which gives null for a
        /// zero pointer.
        /// </summary>
        public unsafe string GetClassName() { global::vtkButtonSource* self; nint namePtr; sbyte* name; System.IntPtr instance = m_instance; self = global::Module1.vb((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } name = global::Module1.qj((global::vtkObjectBase*)self); namePtr = new System.IntPtr((void*)name); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr); }
        /// <summary>
        /// Wraps the Module1.vc result as is with bConst false, so each call yields a distinct
        /// managed object.
        /// </summary>
        public unsafe vtkButtonSource NewInstance() { global::vtkButtonSource* self; nint resultPtr; global::vtkButtonSource* result; System.IntPtr instance = m_instance; self = global::Module1.vb((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.vc(self); resultPtr = new System.IntPtr((void*)result); return new vtkButtonSource(resultPtr, false); }
        /// <summary>
        /// Takes no arguments and makes one native call, vd, after the zero check on the self
        /// pointer.
        /// </summary>
        public unsafe void SetTextureStyleToFitImage() { global::vtkButtonSource* self; System.IntPtr instance = m_instance; self = global::Module1.vb((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.vd(self); }
        /// <summary>
        /// Mirrors SetTextureStyleToFitImage except that it calls ve instead of vd.
        /// </summary>
        public unsafe void SetTextureStyleToProportional() { global::vtkButtonSource* self; System.IntPtr instance = m_instance; self = global::Module1.vb((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.ve(self); }
        public unsafe vtkButtonSource() : base(false) {
            // The native object comes from Module1.rh, the same call the
            // vtkInterpolatingSubdivisionFilter constructor uses. A throw from rh or
            // SetNativePointer leaves succeeded false, so the base is disposed.
            bool succeeded = false; try { nint native = new System.IntPtr((void*)global::Module1.rh()); base.SetNativePointer(native); succeeded = true; } finally { if (!succeeded) { base.Dispose(true); } } }
        public vtkButtonSource([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkButtonSource(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
        /// <summary>
        /// Forwards the disposing flag unchanged to the base in both branches.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) { if (disposing) { try { } finally { base.Dispose(true); } } else { base.Dispose(false); } } } }
