/*
 * Wraps native XML writer and reader objects for managed callers, with one class per native type.
 * Each wrapped call reads the inherited m_instance pointer and converts it to the native class
 * with a per-class Module1 helper. If that conversion yields null, it throws ApplicationException;
 * otherwise it forwards to another Module1 entry point. Pointer results are wrapped in new managed
 * objects, and string results are copied with Marshal.PtrToStringAnsi. Every class offers three
 * constructors: a parameterless one that stores a pointer returned by a Module1 call, a bool one
 * that only forwards to the base, and one that wraps an existing pointer. Every disposal path ends
 * in the base class's Dispose.
 */
namespace vtk {

    /// <summary>
    /// No managed state of its own is kept, so the settings chosen through these methods live only
    /// in the native object. GetClassName and NewInstance are declared with new, so they hide
    /// rather than override the base versions, and which one runs depends on the static type of the
    /// reference.
    /// </summary>
    public class vtkXMLWriter : vtkAlgorithm {
        /// <summary>
        /// The aux result is handed back to Module1 as a vtkObjectBase*, and the pointer that comes
        /// back is read as a null-terminated ANSI string.
        /// </summary>
        public new unsafe string GetClassName() {
            global::vtkXMLWriter* vtkInstance;
            // The conversion result is the only guard: a null result stops the call with
            // ApplicationException before any native call is made, and the same check opens every
            // instance method of this class.
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            // PtrToStringAnsi copies the bytes into a new managed string, so later changes to the
            // native buffer do not affect it; a zero pointer yields null rather than an exception.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        /// <summary>
        /// Returns a second managed wrapper around the pointer auy gives back, typed as
        /// vtkXMLWriter rather than as the base class.
        /// </summary>
        public new unsafe vtkXMLWriter NewInstance() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.auy(vtkInstance));
            // The second argument is false here, as in every wrapper this file constructs from a
            // returned pointer.
            return new vtkXMLWriter(p_rtn, false);
        }
        /// <summary>
        /// SetByteOrderToBigEndian and SetByteOrderToLittleEndian differ only in the entry point
        /// they call (avb or avc); neither returns a result or records anything on the managed
        /// side.
        /// </summary>
        public unsafe void SetByteOrderToBigEndian() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avb(vtkInstance);
        }
        public unsafe void SetByteOrderToLittleEndian() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avc(vtkInstance);
        }
        /// <summary>
        /// The id type pair has the same shape, forwarding to avd and ave with no argument besides
        /// the converted pointer.
        /// </summary>
        public unsafe void SetIdTypeToInt32() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avd(vtkInstance);
        }
        public unsafe void SetIdTypeToInt64() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ave(vtkInstance);
        }
        /// <summary>
        /// The three data-mode setters forward to avf, avg and avh respectively. Nothing here reads
        /// back or reports which mode is current.
        /// </summary>
        public unsafe void SetDataModeToAscii() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avf(vtkInstance);
        }
        public unsafe void SetDataModeToBinary() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avg(vtkInstance);
        }
        public unsafe void SetDataModeToAppended() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avh(vtkInstance);
        }
        /// <summary>
        /// The argument is converted and checked before this object's pointer, so a bad arg1 throws
        /// before m_instance is examined. A null arg1 fails earlier still, with
        /// NullReferenceException at GetNativePointer. arg0 passes through as a raw int with no
        /// range check.
        /// </summary>
        public unsafe void SetInput(int arg0, vtk.vtkDataObject arg1) {
            global::vtkXMLWriter* vtkInstance;
            global::vtkDataObject* native_arg1;
            // The cast to vtkObjectBase only selects the GetNativePointer declared there; the
            // pointer then goes through its own Module1 conversion and null check.
            native_arg1 = global::Module1.qj((global::vtkObjectBase*)((vtkObjectBase)arg1).GetNativePointer().ToPointer());
            if (!(native_arg1 != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // avi is overloaded; this call passes the port number, while the single-argument
            // SetInput below calls the overload without it.
            global::Module1.avi(vtkInstance, arg0, native_arg1);
        }
        /// <summary>
        /// Uses the same order of checks as the port-indexed overload: argument first, then
        /// instance.
        /// </summary>
        public unsafe void SetInput(vtk.vtkDataObject arg0) {
            global::vtkXMLWriter* vtkInstance;
            global::vtkDataObject* native_arg0;
            native_arg0 = global::Module1.qj((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
            if (!(native_arg0 != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avi(vtkInstance, native_arg0);
        }
        /// <summary>
        /// Each call builds a new vtkDataObject wrapper, so two calls return distinct managed
        /// objects even when the native pointer is the same.
        /// </summary>
        public unsafe vtkDataObject GetInput() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.auz(vtkInstance));
            return new vtkDataObject(p_rtn, false);
        }
        /// <summary>
        /// port goes straight to the auz overload; nothing on the managed side checks it against
        /// any range.
        /// </summary>
        public unsafe vtkDataObject GetInput(int port) {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.auz(vtkInstance, port));
            return new vtkDataObject(p_rtn, false);
        }
        /// <summary>
        /// The int from avj is returned unchanged, and no value of it is turned into an exception
        /// here, so callers must inspect it themselves.
        /// </summary>
        public unsafe int Write() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.avj(vtkInstance);
        }
        /// <summary>
        /// Start and Stop each forward a single call with only the instance pointer. Nothing on the
        /// managed side enforces that they are paired or called in a particular order.
        /// </summary>
        public unsafe void Start() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avk(vtkInstance);
        }
        public unsafe void Stop() {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avl(vtkInstance);
        }
        /// <summary>
        /// time is passed through unchanged as a double.
        /// </summary>
        public unsafe void WriteNextTime(double time) {
            global::vtkXMLWriter* vtkInstance;
            vtkInstance = global::Module1.aux((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.avm(vtkInstance, time);
        }
        /// <summary>
        /// Chains to the base's bool constructor with false, then stores the pointer returned by
        /// the Module1 call through SetNativePointer.
        /// </summary>
        public unsafe vtkXMLWriter() : base(false) {
            // isSucceeded turns true only after SetNativePointer returns. If either step throws,
            // the finally block sees false and calls base.Dispose(true); because there is no
            // catch, the exception then continues to the caller.
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.mb());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Passes donothing to the base unchanged. Subclass parameterless constructors chain here
        /// with false before storing their own pointer, so the parameterless constructor above does
        /// not run for them.
        /// </summary>
        public vtkXMLWriter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps a pointer obtained elsewhere, as NewInstance and GetInput do; both arguments go to
        /// the base constructor unchanged.
        /// </summary>
        public vtkXMLWriter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        /// <summary>
        /// This is an empty hook run from Dispose(true). Being private, it is not reached by
        /// subclasses, each of which declares its own.
        /// </summary>
        private void OnDisposing() {
        }
        /// <summary>
        /// With disposing true, the hook runs inside try and base.Dispose(true) runs in finally, so
        /// base cleanup happens even if the hook throws. The return then keeps base.Dispose(false)
        /// from running as well. With disposing false, only base.Dispose(false) runs and the hook
        /// is skipped.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                    this.OnDisposing();
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

    /// <summary>
    /// Converts m_instance with anr instead of aux and adds SafeDownCast. The byte-order,
    /// data-mode, input and Write methods are inherited and still convert with aux.
    /// </summary>
    public class vtkXMLDataSetWriter : vtkXMLWriter {
        public new unsafe string GetClassName() {
            global::vtkXMLDataSetWriter* vtkInstance;
            vtkInstance = global::Module1.anr((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        public new unsafe vtkXMLDataSetWriter NewInstance() {
            global::vtkXMLDataSetWriter* vtkInstance;
            vtkInstance = global::Module1.anr((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ans(vtkInstance));
            return new vtkXMLDataSetWriter(p_rtn, false);
        }
        /// <summary>
        /// o's pointer is converted twice: first to vtkObject* with a null check, then with anr. A
        /// failed first step throws rather than returning null, and a null o throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe new vtkXMLDataSetWriter SafeDownCast(vtkObject o) {
            global::vtkObject* native_o;
            native_o = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (!(native_o != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.anr((global::vtkObjectBase*)native_o));
            return new vtkXMLDataSetWriter(p_rtn, false);
        }
        /// <summary>
        /// Follows the same guarded sequence, with the pointer taken from ant. The base(false)
        /// chain reaches vtkXMLWriter's bool constructor, so that class's parameterless constructor
        /// never runs.
        /// </summary>
        public unsafe vtkXMLDataSetWriter() : base(false) {
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ant());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLDataSetWriter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        public vtkXMLDataSetWriter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        private void OnDisposing() {
        }
        /// <summary>
        /// The try block is empty, so disposing true only runs base.Dispose(true). That call is
        /// vtkXMLWriter's override, which still runs its own OnDisposing hook before continuing.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

    /// <summary>
    /// Besides the common name, instance, downcast, constructor and disposal members, the only
    /// added call is TestReadFile; every instance method converts with anu.
    /// </summary>
    public class vtkXMLFileReadTester : vtkXMLParser {
        public new unsafe string GetClassName() {
            global::vtkXMLFileReadTester* vtkInstance;
            vtkInstance = global::Module1.anu((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        public new unsafe vtkXMLFileReadTester NewInstance() {
            global::vtkXMLFileReadTester* vtkInstance;
            vtkInstance = global::Module1.anu((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.anv(vtkInstance));
            return new vtkXMLFileReadTester(p_rtn, false);
        }
        public static unsafe new vtkXMLFileReadTester SafeDownCast(vtkObject o) {
            global::vtkObject* native_o;
            native_o = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (!(native_o != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.anu((global::vtkObjectBase*)native_o));
            return new vtkXMLFileReadTester(p_rtn, false);
        }
        /// <summary>
        /// The int from anx is returned as is, and nothing here maps any value of it to an
        /// exception.
        /// </summary>
        public unsafe int TestReadFile() {
            global::vtkXMLFileReadTester* vtkInstance;
            vtkInstance = global::Module1.anu((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.anx(vtkInstance);
        }
        /// <summary>
        /// Uses the same guarded construction, with the pointer from anw.
        /// </summary>
        public unsafe vtkXMLFileReadTester() : base(false) {
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.anw());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLFileReadTester([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        public vtkXMLFileReadTester(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        private void OnDisposing() {
        }
        /// <summary>
        /// As in the data set writer, the empty try leaves only base.Dispose(true), which is the
        /// Dispose(bool) that vtkXMLParser declares or inherits.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

    /// <summary>
    /// Converts with any and declares only the common set of members; everything else comes from
    /// vtkXMLCompositeDataReader.
    /// </summary>
    public class vtkXMLHierarchicalBoxDataReader : vtkXMLCompositeDataReader {
        public new unsafe string GetClassName() {
            global::vtkXMLHierarchicalBoxDataReader* vtkInstance;
            vtkInstance = global::Module1.any((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        public new unsafe vtkXMLHierarchicalBoxDataReader NewInstance() {
            global::vtkXMLHierarchicalBoxDataReader* vtkInstance;
            vtkInstance = global::Module1.any((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.anz(vtkInstance));
            return new vtkXMLHierarchicalBoxDataReader(p_rtn, false);
        }
        /// <summary>
        /// This throws ApplicationException instead of returning null when o's pointer fails the
        /// first conversion.
        /// </summary>
        public static unsafe new vtkXMLHierarchicalBoxDataReader SafeDownCast(vtkObject o) {
            global::vtkObject* native_o;
            native_o = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (!(native_o != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.any((global::vtkObjectBase*)native_o));
            return new vtkXMLHierarchicalBoxDataReader(p_rtn, false);
        }
        /// <summary>
        /// Uses the same guarded construction, with the pointer from aoa.
        /// </summary>
        public unsafe vtkXMLHierarchicalBoxDataReader() : base(false) {
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.aoa());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLHierarchicalBoxDataReader([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        public vtkXMLHierarchicalBoxDataReader(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        private void OnDisposing() {
        }
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

    /// <summary>
    /// Converts with apr. It is also the base of vtkXMLMultiGroupDataReader, whose parameterless
    /// constructor chains to this class's bool constructor.
    /// </summary>
    public class vtkXMLMultiBlockDataReader : vtkXMLCompositeDataReader {
        public new unsafe string GetClassName() {
            global::vtkXMLMultiBlockDataReader* vtkInstance;
            vtkInstance = global::Module1.apr((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        public new unsafe vtkXMLMultiBlockDataReader NewInstance() {
            global::vtkXMLMultiBlockDataReader* vtkInstance;
            vtkInstance = global::Module1.apr((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.aps(vtkInstance));
            return new vtkXMLMultiBlockDataReader(p_rtn, false);
        }
        public static unsafe new vtkXMLMultiBlockDataReader SafeDownCast(vtkObject o) {
            global::vtkObject* native_o;
            native_o = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (!(native_o != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.apr((global::vtkObjectBase*)native_o));
            return new vtkXMLMultiBlockDataReader(p_rtn, false);
        }
        public unsafe vtkXMLMultiBlockDataReader() : base(false) {
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.apt());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLMultiBlockDataReader([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        public vtkXMLMultiBlockDataReader(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        private void OnDisposing() {
        }
        /// <summary>
        /// Unlike the three classes just above it, this override calls its own OnDisposing before
        /// base.Dispose(true).
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                    this.OnDisposing();
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

    /// <summary>
    /// Converts with apu. Its members hide those of vtkXMLMultiBlockDataReader, so a reference
    /// typed as that base calls the apr-based versions instead.
    /// </summary>
    public class vtkXMLMultiGroupDataReader : vtkXMLMultiBlockDataReader {
        public new unsafe string GetClassName() {
            global::vtkXMLMultiGroupDataReader* vtkInstance;
            vtkInstance = global::Module1.apu((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        public new unsafe vtkXMLMultiGroupDataReader NewInstance() {
            global::vtkXMLMultiGroupDataReader* vtkInstance;
            vtkInstance = global::Module1.apu((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.apv(vtkInstance));
            return new vtkXMLMultiGroupDataReader(p_rtn, false);
        }
        public static unsafe new vtkXMLMultiGroupDataReader SafeDownCast(vtkObject o) {
            global::vtkObject* native_o;
            native_o = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (!(native_o != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.apu((global::vtkObjectBase*)native_o));
            return new vtkXMLMultiGroupDataReader(p_rtn, false);
        }
        /// <summary>
        /// The base(false) chain reaches vtkXMLMultiBlockDataReader's bool constructor, so only the
        /// pointer from apw is stored and apt is not called.
        /// </summary>
        public unsafe vtkXMLMultiGroupDataReader() : base(false) {
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.apw());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLMultiGroupDataReader([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        public vtkXMLMultiGroupDataReader(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        private void OnDisposing() {
        }
        /// <summary>
        /// Dispose(true) runs this class's hook and then vtkXMLMultiBlockDataReader's
        /// Dispose(true), which runs that class's own hook before continuing to its base.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                    this.OnDisposing();
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

    /// <summary>
    /// This is the third level of the chain vtkXMLMultiBlockDataReader, vtkXMLMultiGroupDataReader,
    /// vtkXMLHierarchicalDataReader, and it converts with aob.
    /// </summary>
    public class vtkXMLHierarchicalDataReader : vtkXMLMultiGroupDataReader {
        public new unsafe string GetClassName() {
            global::vtkXMLHierarchicalDataReader* vtkInstance;
            vtkInstance = global::Module1.aob((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        public new unsafe vtkXMLHierarchicalDataReader NewInstance() {
            global::vtkXMLHierarchicalDataReader* vtkInstance;
            vtkInstance = global::Module1.aob((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.aoc(vtkInstance));
            return new vtkXMLHierarchicalDataReader(p_rtn, false);
        }
        public static unsafe new vtkXMLHierarchicalDataReader SafeDownCast(vtkObject o) {
            global::vtkObject* native_o;
            native_o = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (!(native_o != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.aob((global::vtkObjectBase*)native_o));
            return new vtkXMLHierarchicalDataReader(p_rtn, false);
        }
        /// <summary>
        /// Stores the pointer from aod. The base(false) chain passes through both reader bases'
        /// bool constructors, so neither apw nor apt is called.
        /// </summary>
        public unsafe vtkXMLHierarchicalDataReader() : base(false) {
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.aod());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLHierarchicalDataReader([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        public vtkXMLHierarchicalDataReader(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        private void OnDisposing() {
        }
        /// <summary>
        /// With the empty try, disposing true goes straight to vtkXMLMultiGroupDataReader's
        /// Dispose(true), so the hooks of that class and of vtkXMLMultiBlockDataReader still run in
        /// that order.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

    /// <summary>
    /// Converts with atv. Like vtkXMLWriter, it declares no SafeDownCast of its own.
    /// </summary>
    public class vtkXMLStructuredDataReader : vtkXMLDataReader {
        public new unsafe string GetClassName() {
            global::vtkXMLStructuredDataReader* vtkInstance;
            vtkInstance = global::Module1.atv((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.ma((global::vtkObjectBase*)vtkInstance));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(p_rtn);
        }
        public new unsafe vtkXMLStructuredDataReader NewInstance() {
            global::vtkXMLStructuredDataReader* vtkInstance;
            vtkInstance = global::Module1.atv((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(vtkInstance != null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.atw(vtkInstance));
            return new vtkXMLStructuredDataReader(p_rtn, false);
        }
        /// <summary>
        /// Uses the same guarded sequence: if SetNativePointer throws, base.Dispose(true) runs
        /// before the exception propagates.
        /// </summary>
        public unsafe vtkXMLStructuredDataReader() : base(false) {
            bool isSucceeded = false;
            try {
                System.IntPtr p_rtn = new System.IntPtr((void*)global::Module1.mb());
                base.SetNativePointer(p_rtn);
                isSucceeded = true;
            }
            finally {
                if (!isSucceeded) {
                    base.Dispose(true);
                }
            }
        }
        public vtkXMLStructuredDataReader([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        public vtkXMLStructuredDataReader(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        private void OnDisposing() {
        }
        /// <summary>
        /// Runs its own empty hook, then hands disposal to vtkXMLDataReader's Dispose(bool) in the
        /// finally block.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                    this.OnDisposing();
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }
}
