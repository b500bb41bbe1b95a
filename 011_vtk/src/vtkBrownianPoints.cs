/*
 * Wraps a native object whose class derives from vtkDataSetAlgorithm. Each instance method passes
 * m_instance through Module1.uv and throws ApplicationException on a zero result before making its
 * native call. Objects returned by native calls are wrapped in new managed instances with bConst
 * false. Construction allocates through Module1.ux and disposes the base if that fails.
 */
namespace vtk {
    public class vtkBrownianPoints : vtkDataSetAlgorithm {
        /// <summary>
        /// Gets the name pointer from Module1.qj and copies it with Marshal.PtrToStringAnsi, which
        /// gives null for a zero pointer.
        /// </summary>
        public unsafe string GetClassName() { global::vtkBrownianPoints* self; nint namePtr; sbyte* name; System.IntPtr instance = m_instance; self = global::Module1.uv((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } name = global::Module1.qj((global::vtkObjectBase*)self); namePtr = new System.IntPtr((void*)name); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr); }
        /// <summary>
        /// Wraps the pointer from Module1.uw as is, so each call returns a distinct managed object.
        /// </summary>
        public unsafe vtkBrownianPoints NewInstance() { global::vtkBrownianPoints* self; nint resultPtr; global::vtkBrownianPoints* result; System.IntPtr instance = m_instance; self = global::Module1.uv((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.uw(self); resultPtr = new System.IntPtr((void*)result); return new vtkBrownianPoints(resultPtr, false); }
        public static unsafe vtkBrownianPoints SafeDownCast(vtkObject o) { global::vtkObject* obj; nint resultPtr; global::vtkBrownianPoints* result;
            // A null o throws NullReferenceException at GetNativePointer; a zero result from py
            // throws ApplicationException, and otherwise the uv result is wrapped.
            System.IntPtr instance = o.GetNativePointer(); obj = global::Module1.py((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)obj)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.uv((global::vtkObjectBase*)obj); resultPtr = new System.IntPtr((void*)result); return new vtkBrownianPoints(resultPtr, false); }
        public unsafe vtkBrownianPoints() : base(false) {
            // succeeded is set only after SetNativePointer returns, so a failure in ux or
            // SetNativePointer disposes the base and rethrows.
            bool succeeded = false; try { nint native = new System.IntPtr((void*)global::Module1.ux()); base.SetNativePointer(native); succeeded = true; } finally { if (!succeeded) { base.Dispose(true); } } }
        public vtkBrownianPoints([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkBrownianPoints(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
        /// <summary>
        /// Forwards the disposing flag unchanged to the base in both branches.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) { if (disposing) { try { } finally { base.Dispose(true); } } else { base.Dispose(false); } } } }
