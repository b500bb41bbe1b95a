/*
 * Wraps six native classes in managed classes of the same names: an empty cell, two information
 * keys, an explicit cell, a generic adaptor cell and a generic attribute. Each wrapper keeps its
 * native pointer in the inherited m_instance. Every instance method first downcasts that pointer
 * with the class's native SafeDownCast and throws ApplicationException on a zero result. It then
 * calls the matching native function and converts the result to a managed string, int or new
 * wrapper. Constructors either create and store a native object, forward a flag, or adopt an
 * existing pointer.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    #region vtkEmptyCell
    public unsafe partial class vtkEmptyCell : vtkCell {
        #region Methods
        /// <summary>
        /// Reads the native class name: m_instance is downcast to the native empty cell type, the
        /// returned char pointer is wrapped in an IntPtr, and Marshal.PtrToStringAnsi copies the
        /// null-terminated ANSI bytes into a new managed string, so the result does not depend on
        /// the native buffer afterwards.
        /// </summary>
        public string GetClassName() {
            // The global:: prefix names the native struct type outside namespace vtk, so it cannot
            // clash with this managed class; m_instance is first cast to the root native base
            // pointer because SafeDownCast takes that type.
            global::vtkEmptyCell* __native = vtkEmptyCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            // A zero result means the held pointer did not downcast to this native class, so the
            // method stops before any native call receives it.
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            // The native getter takes the base pointer type, so the typed pointer is cast back up
            // for the call.
            sbyte* __result0 = vtkEmptyCell_GetClassName((global::vtkObjectBase*) __native);
            IntPtr __ret = new IntPtr(__result0);
            return Marshal.PtrToStringAnsi(__ret);
        }
        /// <summary>
        /// Asks the native object for a new instance of its own class and wraps the returned
        /// pointer through the adopting constructor with bConst set to false.
        /// </summary>
        public vtkEmptyCell NewInstance() {
            global::vtkEmptyCell* __native = vtkEmptyCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkEmptyCell* __result0 = vtkEmptyCell_NewInstance(__native);
            IntPtr __ret = new IntPtr(__result0);
            return new vtkEmptyCell(__ret, false);
        }
        /// <summary>
        /// Converts a managed vtkObject wrapper in two native steps, first to the generic object
        /// type and then to the empty cell type; a null o raises NullReferenceException at
        /// GetNativePointer before any native call.
        /// </summary>
        public static vtkEmptyCell SafeDownCast(vtkObject o) {
            global::vtkObject* __native_o = vtkObject_SafeDownCast((global::vtkObjectBase*)(o.GetNativePointer()).ToPointer());
            // Only this first cast is checked; the result of the second cast is wrapped as
            // returned.
            if (0 == (nint)__native_o) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkEmptyCell* __result0 = vtkEmptyCell_SafeDownCast((global::vtkObjectBase*)__native_o);
            IntPtr __ret = new IntPtr(__result0);
            return new vtkEmptyCell(__ret, false);
        }
        #endregion
        #region Default Constructor
        /// <summary>
        /// Creates a new native empty cell and stores its pointer in the wrapper after the base
        /// constructor has run with false.
        /// </summary>
        public vtkEmptyCell() : base(false) {
        // The flag becomes true only after SetNativePointer returns, so if vtkEmptyCell_New or
        // SetNativePointer throws, it is still false when the finally block runs.
        bool __overflow_check_skipped = false;
        try {
            IntPtr __result0 = new IntPtr(vtkEmptyCell_New());
            SetNativePointer(__result0);
            __overflow_check_skipped = true;
        }
        finally {
        // Runs only on the failure path, disposing the partly built wrapper before the exception
        // leaves the constructor; on success nothing is disposed.
        if (!__overflow_check_skipped) base.Dispose(true);
        }
        }
        #endregion
        #region Constructors
        /// <summary>
        /// Forwards donothing to the base constructor and creates no native object here.
        /// </summary>
        public vtkEmptyCell([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// Adopts an existing native pointer, the path NewInstance and SafeDownCast use with bConst
        /// false; what bConst changes is handled by the base class.
        /// </summary>
        public vtkEmptyCell(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        #endregion
        #region Dispose
        /// <summary>
        /// Has no body, so this class adds no disposal work of its own beyond the base class.
        /// </summary>
        private void Dispose() {
        }
        /// <summary>
        /// Both branches end in the base Dispose with the same disposing value; with true, the
        /// finally block makes the base call run even if the private Dispose throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
            try {
                // Resolves to the parameterless private overload, not a recursive call to this
                // override.
                Dispose();
            }
            finally {
            base.Dispose(true);
            }
            }
            else {
             // When disposing is false the private Dispose is skipped and only the base class
             // runs.
             base.Dispose(false);
            }
        }
        #endregion
    }
    #endregion
    #region vtkInformationExecutivePortKey
    public unsafe partial class vtkInformationExecutivePortKey : vtkInformationKey {
        #region Methods
        /// <summary>
        /// Same downcast-then-call sequence as the empty cell, using the executive port key's
        /// native functions.
        /// </summary>
        public string GetClassName() {
            global::vtkInformationExecutivePortKey* __native = vtkInformationExecutivePortKey_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            sbyte* __result0 = vtkInformationExecutivePortKey_GetClassName((global::vtkObjectBase*) __native);
            IntPtr __ret = new IntPtr(__result0);
            return Marshal.PtrToStringAnsi(__ret);
        }
        /// <summary>
        /// Wraps whatever pointer the native NewInstance returns; the result is not checked for
        /// zero before wrapping.
        /// </summary>
        public vtkInformationExecutivePortKey NewInstance() {
            global::vtkInformationExecutivePortKey* __native = vtkInformationExecutivePortKey_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkInformationExecutivePortKey* __result0 = vtkInformationExecutivePortKey_NewInstance(__native);
            IntPtr __ret = new IntPtr(__result0);
            return new vtkInformationExecutivePortKey(__ret, false);
        }
        #endregion
        #region Default Constructor
        public vtkInformationExecutivePortKey() : base(false) {
        // As in the other default constructors, the base is disposed only if native creation or
        // storing the pointer throws.
        bool __overflow_check_skipped = false;
        try {
            IntPtr __result0 = new IntPtr(vtkInformationExecutivePortKey_New());
            SetNativePointer(__result0);
            __overflow_check_skipped = true;
        }
        finally {
        if (!__overflow_check_skipped) base.Dispose(true);
        }
        }
        #endregion
        #region Constructors
        /// <summary>
        /// Forwards the flag unchanged and allocates nothing.
        /// </summary>
        public vtkInformationExecutivePortKey([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        public vtkInformationExecutivePortKey(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        #endregion
        #region Dispose
        private void Dispose() {
        }
        /// <summary>
        /// Routes disposal to the base class with the same disposing value; the private Dispose
        /// runs only when disposing is true.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
            try {
                Dispose();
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
    #endregion
    #region vtkInformationExecutivePortVectorKey
    public unsafe partial class vtkInformationExecutivePortVectorKey : vtkInformationKey {
        #region Methods
        /// <summary>
        /// Downcasts to the native vector key type before reading the name; a wrapper holding a
        /// pointer of another class throws ApplicationException here.
        /// </summary>
        public string GetClassName() {
            global::vtkInformationExecutivePortVectorKey* __native = vtkInformationExecutivePortVectorKey_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            sbyte* __result0 = vtkInformationExecutivePortVectorKey_GetClassName((global::vtkObjectBase*) __native);
            IntPtr __ret = new IntPtr(__result0);
            return Marshal.PtrToStringAnsi(__ret);
        }
        /// <summary>
        /// Creates a sibling native object of the same class and returns it in a new managed
        /// wrapper.
        /// </summary>
        public vtkInformationExecutivePortVectorKey NewInstance() {
            global::vtkInformationExecutivePortVectorKey* __native = vtkInformationExecutivePortVectorKey_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkInformationExecutivePortVectorKey* __result0 = vtkInformationExecutivePortVectorKey_NewInstance(__native);
            IntPtr __ret = new IntPtr(__result0);
            return new vtkInformationExecutivePortVectorKey(__ret, false);
        }
        #endregion
        #region Default Constructor
        public vtkInformationExecutivePortVectorKey() : base(false) {
        // Stays false if creation or SetNativePointer throws, which triggers base disposal in the
        // finally block.
        bool __overflow_check_skipped = false;
        try {
            IntPtr __result0 = new IntPtr(vtkInformationExecutivePortVectorKey_New());
            SetNativePointer(__result0);
            __overflow_check_skipped = true;
        }
        finally {
        if (!__overflow_check_skipped) base.Dispose(true);
        }
        }
        #endregion
        #region Constructors
        public vtkInformationExecutivePortVectorKey([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// Wraps an existing pointer without creating a native object.
        /// </summary>
        public vtkInformationExecutivePortVectorKey(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        #endregion
        #region Dispose
        private void Dispose() {
        }
        /// <summary>
        /// The try/finally guarantees the base Dispose(true) call even if the private Dispose
        /// throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
            try {
                Dispose();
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
    #endregion
    #region vtkExplicitCell
    public unsafe partial class vtkExplicitCell : vtkNonLinearCell {
        #region Methods
        /// <summary>
        /// Downcasts m_instance to the native explicit cell type and copies the returned class name
        /// into a managed string.
        /// </summary>
        public string GetClassName() {
            global::vtkExplicitCell* __native = vtkExplicitCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            sbyte* __result0 = vtkExplicitCell_GetClassName((global::vtkObjectBase*) __native);
            IntPtr __ret = new IntPtr(__result0);
            return Marshal.PtrToStringAnsi(__ret);
        }
        /// <summary>
        /// The new wrapper is built with bConst false, the same value SafeDownCast uses elsewhere
        /// in this namespace.
        /// </summary>
        public vtkExplicitCell NewInstance() {
            global::vtkExplicitCell* __native = vtkExplicitCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkExplicitCell* __result0 = vtkExplicitCell_NewInstance(__native);
            IntPtr __ret = new IntPtr(__result0);
            return new vtkExplicitCell(__ret, false);
        }
        #endregion
        #region Default Constructor
        public vtkExplicitCell() : base(false) {
        // Marks success only after the native pointer has been stored; any exception before that
        // leaves it false.
        bool __overflow_check_skipped = false;
        try {
            IntPtr __result0 = new IntPtr(vtkExplicitCell_New());
            SetNativePointer(__result0);
            __overflow_check_skipped = true;
        }
        finally {
        if (!__overflow_check_skipped) base.Dispose(true);
        }
        }
        #endregion
        #region Constructors
        /// <summary>
        /// Passes the flag to the non-linear cell base constructor and does nothing else.
        /// </summary>
        public vtkExplicitCell([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        public vtkExplicitCell(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        #endregion
        #region Dispose
        private void Dispose() {
        }
        /// <summary>
        /// Both paths call the base Dispose, passing true or false as received.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
            try {
                Dispose();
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
    #endregion
    #region vtkGenericAdaptorCell
    public unsafe partial class vtkGenericAdaptorCell : vtkObject {
        #region Methods
        /// <summary>
        /// Fails with ApplicationException if m_instance does not downcast to the native generic
        /// adaptor cell type.
        /// </summary>
        public string GetClassName() {
            global::vtkGenericAdaptorCell* __native = vtkGenericAdaptorCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            sbyte* __result0 = vtkGenericAdaptorCell_GetClassName((global::vtkObjectBase*) __native);
            IntPtr __ret = new IntPtr(__result0);
            return Marshal.PtrToStringAnsi(__ret);
        }
        /// <summary>
        /// Returns a new adaptor cell wrapper around the pointer produced by the native
        /// NewInstance.
        /// </summary>
        public vtkGenericAdaptorCell NewInstance() {
            global::vtkGenericAdaptorCell* __native = vtkGenericAdaptorCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkGenericAdaptorCell* __result0 = vtkGenericAdaptorCell_NewInstance(__native);
            IntPtr __ret = new IntPtr(__result0);
            return new vtkGenericAdaptorCell(__ret, false);
        }
        /// <summary>
        /// Returns the native int result as is, without converting it to bool.
        /// </summary>
        public int IsGeometryLinear() {
            global::vtkGenericAdaptorCell* __native = vtkGenericAdaptorCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            int __result0 = vtkGenericAdaptorCell_IsGeometryLinear(__native);
            return __result0;
        }
        /// <summary>
        /// Both pointers are checked before the native call; the attribute is downcast first, so a
        /// mismatched argument throws before this object's pointer is examined, and a null a raises
        /// NullReferenceException.
        /// </summary>
        public int IsAttributeLinear(vtkGenericAttribute a) {
            global::vtkGenericAttribute* __native_a = vtkGenericAttribute_SafeDownCast((global::vtkObjectBase*)(((vtkObjectBase)a).GetNativePointer()).ToPointer());
            if (0 == (nint)__native_a) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkGenericAdaptorCell* __native = vtkGenericAdaptorCell_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            // The instance pointer is passed first and the attribute second, matching the native
            // function's parameter order.
            int __result0 = vtkGenericAdaptorCell_IsAttributeLinear(__native, __native_a);
            return __result0;
        }
        #endregion
        #region Default Constructor
        public vtkGenericAdaptorCell() : base(false) {
        // The flag becomes true only after SetNativePointer returns; an earlier exception leads to
        // base disposal in the finally block.
        bool __overflow_check_skipped = false;
        try {
            IntPtr __result0 = new IntPtr(vtkExplicitCell_New());
            SetNativePointer(__result0);
            __overflow_check_skipped = true;
        }
        finally {
        if (!__overflow_check_skipped) base.Dispose(true);
        }
        }
        #endregion
        #region Constructors
        public vtkGenericAdaptorCell([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// Adopts a pointer created elsewhere, with bConst passed through to the base.
        /// </summary>
        public vtkGenericAdaptorCell(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        #endregion
        #region Dispose
        private void Dispose() {
        }
        /// <summary>
        /// The private Dispose runs only on the true branch, and the base call follows even if it
        /// throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
            try {
                Dispose();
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
    #endregion
    #region vtkGenericAttribute
    public unsafe partial class vtkGenericAttribute : vtkObject {
        #region Methods
        /// <summary>
        /// Downcasts to the native generic attribute type and copies the name into a managed
        /// string.
        /// </summary>
        public string GetClassName() {
            global::vtkGenericAttribute* __native = vtkGenericAttribute_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            sbyte* __result0 = vtkGenericAttribute_GetClassName((global::vtkObjectBase*) __native);
            IntPtr __ret = new IntPtr(__result0);
            return Marshal.PtrToStringAnsi(__ret);
        }
        /// <summary>
        /// Wraps the newly returned native pointer in a fresh attribute wrapper with bConst false.
        /// </summary>
        public vtkGenericAttribute NewInstance() {
            global::vtkGenericAttribute* __native = vtkGenericAttribute_SafeDownCast((global::vtkObjectBase*)((global::System.IntPtr)m_instance).ToPointer());
            if (0 == (nint)__native) throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkGenericAttribute* __result0 = vtkGenericAttribute_NewInstance(__native);
            IntPtr __ret = new IntPtr(__result0);
            return new vtkGenericAttribute(__ret, false);
        }
        #endregion
        #region Default Constructor
        public vtkGenericAttribute() : base(false) {
        // Guards construction: if creating or storing the native pointer throws, the finally block
        // disposes the base.
        bool __overflow_check_skipped = false;
        try {
            IntPtr __result0 = new IntPtr(vtkExplicitCell_New());
            SetNativePointer(__result0);
            __overflow_check_skipped = true;
        }
        finally {
        if (!__overflow_check_skipped) base.Dispose(true);
        }
        }
        #endregion
        #region Constructors
        /// <summary>
        /// Forwards donothing to the vtkObject base constructor without allocating.
        /// </summary>
        public vtkGenericAttribute([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        public vtkGenericAttribute(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        #endregion
        #region Dispose
        private void Dispose() {
        }
        /// <summary>
        /// The same disposal pattern as the other wrappers, always ending in the base Dispose.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
            try {
                Dispose();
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
    #endregion
}
