/*
 * Wraps a native object whose class derives from vtkInterpolatingSubdivisionFilter, so the base
 * class's own members stay reachable through the base. Each instance method passes m_instance
 * through Module1.uy and throws ApplicationException on a zero result before its native call.
 * NewInstance and SafeDownCast return new wrappers with bConst false. Construction allocates
 * through Module1.va and disposes the base if allocation or SetNativePointer throws.
 */
namespace vtk {
    public class vtkButterflySubdivisionFilter : vtkInterpolatingSubdivisionFilter {
        /// <summary>
        /// Copies the name from Module1.qj with Marshal.PtrToStringAnsi, which gives null for a
        /// zero pointer.
        /// </summary>
        public unsafe string GetClassName() { global::vtkButterflySubdivisionFilter* self; nint namePtr; sbyte* name; System.IntPtr instance = m_instance; self = global::Module1.uy((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } name = global::Module1.qj((global::vtkObjectBase*)self); namePtr = new System.IntPtr((void*)name); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr); }
        /// <summary>
        /// Wraps the Module1.uz result as is, giving a new managed object on every call.
        /// </summary>
        public unsafe vtkButterflySubdivisionFilter NewInstance() { global::vtkButterflySubdivisionFilter* self; nint resultPtr; global::vtkButterflySubdivisionFilter* result; System.IntPtr instance = m_instance; self = global::Module1.uy((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.uz(self); resultPtr = new System.IntPtr((void*)result); return new vtkButterflySubdivisionFilter(resultPtr, false); }
        public static unsafe vtkButterflySubdivisionFilter SafeDownCast(vtkObject o) { global::vtkObject* obj; nint resultPtr; global::vtkButterflySubdivisionFilter* result;
            // A null o throws NullReferenceException at GetNativePointer; a zero result from py
            // throws ApplicationException, and otherwise the uy result is wrapped.
            System.IntPtr instance = o.GetNativePointer(); obj = global::Module1.py((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)obj)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.uy((global::vtkObjectBase*)obj); resultPtr = new System.IntPtr((void*)result); return new vtkButterflySubdivisionFilter(resultPtr, false); }
        public unsafe vtkButterflySubdivisionFilter() : base(false) {
            // If va or SetNativePointer throws, succeeded stays false and the finally block
            // disposes the base before the exception propagates.
            bool succeeded = false; try { nint native = new System.IntPtr((void*)global::Module1.va()); base.SetNativePointer(native); succeeded = true; } finally { if (!succeeded) { base.Dispose(true); } } }
        public vtkButterflySubdivisionFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkButterflySubdivisionFilter(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
        /// <summary>
        /// Forwards the disposing flag unchanged to the base in both branches.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) { if (disposing) { try { } finally { base.Dispose(true); } } else { base.Dispose(false); } } } }
