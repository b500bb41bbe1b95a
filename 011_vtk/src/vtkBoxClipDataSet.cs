/*
 * Exposes a native box-clipping filter object to managed code. Each instance method takes the
 * native pointer in m_instance, passes it through Module1.tt, and throws ApplicationException if
 * that yields zero. Otherwise it forwards its arguments to exactly one Module1 call. Methods that
 * return objects wrap the returned native pointer in a brand-new managed wrapper built with bConst
 * false. The clip routines convert every managed argument to a native pointer before checking the
 * filter's own pointer. Construction allocates through Module1.uc and disposes the base if that
 * fails, and disposal forwards to the base class.
 */
namespace vtk {
    /// <summary>
    /// Declares no fields of its own, so every call starts again from m_instance and reaches the
    /// native object through Module1.tt; nothing is cached between calls.
    /// </summary>
    public class vtkBoxClipDataSet : vtkUnstructuredGridAlgorithm {
        /// <summary>
        /// Reads the name through Module1.qj on the checked pointer and copies it with
        /// Marshal.PtrToStringAnsi, which stops at the first zero byte and returns null rather than
        /// throwing if qj gives a zero pointer.
        /// </summary>
        public unsafe string GetClassName() { global::vtkBoxClipDataSet* self; nint namePtr; sbyte* name; System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } name = global::Module1.qj((global::vtkObjectBase*)self); namePtr = new System.IntPtr((void*)name); return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr); }
        /// <summary>
        /// Calls Module1.tu on the checked pointer and wraps its result as is in a new
        /// vtkBoxClipDataSet with bConst false, so each call yields a distinct managed object.
        /// </summary>
        public unsafe vtkBoxClipDataSet NewInstance() { global::vtkBoxClipDataSet* self; nint resultPtr; global::vtkBoxClipDataSet* result; System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.tu(self); resultPtr = new System.IntPtr((void*)result); return new vtkBoxClipDataSet(resultPtr, false); }
        /// <summary>
        /// Static, so it starts from o's native pointer instead of m_instance; a null o throws
        /// NullReferenceException at GetNativePointer before any native call is made.
        /// </summary>
        public static unsafe vtkBoxClipDataSet SafeDownCast(vtkObject o) { global::vtkObject* obj; nint resultPtr; global::vtkBoxClipDataSet* result; System.IntPtr instance = o.GetNativePointer();
            // Two steps: py must return a nonzero pointer or ApplicationException is thrown, then
            // that pointer goes through tt and the result is wrapped with bConst false.
            obj = global::Module1.py((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)obj)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.tt((global::vtkObjectBase*)obj); resultPtr = new System.IntPtr((void*)result); return new vtkBoxClipDataSet(resultPtr, false); }
        /// <summary>
        /// Forwards the six values to Module1.ud in the same order, paired per axis as (xmin,
        /// xmax), (ymin, ymax), (zmin, zmax); nothing here sorts or validates them, so
        /// SetBoxClip(0, 1, 0, 1, 0, 1) reaches ud unchanged and a reversed pair such as (1, 0) is
        /// passed through exactly as given.
        /// </summary>
        public unsafe void SetBoxClip(double xmin, double xmax, double ymin, double ymax, double zmin, double zmax) { global::vtkBoxClipDataSet* self; System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.ud(self, xmin, xmax, ymin, ymax, zmin, zmax); }
        /// <summary>
        /// Wraps the pointer from Module1.ue in a new vtkUnstructuredGrid with bConst false on
        /// every call, so two calls give two different managed objects even when ue returns the
        /// same pointer; compare GetNativePointer results, not references, to tell whether they
        /// share a native object.
        /// </summary>
        public unsafe vtkUnstructuredGrid GetClippedOutput() { global::vtkBoxClipDataSet* self; nint resultPtr; global::vtkUnstructuredGrid* result; System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } result = global::Module1.ue(self); resultPtr = new System.IntPtr((void*)result); return new vtkUnstructuredGrid(resultPtr, false); }
        /// <summary>
        /// The locator is converted first with Module1.ua and checked for zero before the filter's
        /// own pointer is touched, so a locator that ua rejects throws ApplicationException without
        /// any call on the filter; a null locator throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public unsafe void SetLocator(vtkPointLocator locator) { global::vtkBoxClipDataSet* self; global::vtkPointLocator* nativeLocator; System.IntPtr instance; System.IntPtr locatorPtr = locator.GetNativePointer(); nativeLocator = global::Module1.ua((global::vtkObjectBase*)locatorPtr.ToPointer());
            // uf runs only after both pointers have passed their zero checks, and it receives the
            // filter first and the locator second.
            if (!(0 != (nint)nativeLocator)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.uf(self, nativeLocator); }
        /// <summary>
        /// Nothing from the caller is converted here, so the only exception raised in this method
        /// is the ApplicationException for a zero filter pointer, after which ug is called on that
        /// pointer.
        /// </summary>
        public unsafe void CreateDefaultLocator() { global::vtkBoxClipDataSet* self; System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer()); if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.ug(self); }
        /// <summary>
        /// Static and independent of any filter instance: only the attributes pointer is converted,
        /// through tw, and it must be nonzero. toId, fromId1, fromId2 and t reach uh unchanged,
        /// with no check here that the ids exist or that t lies in any range.
        /// </summary>
        public static unsafe void InterpolateEdge(vtkDataSetAttributes attributes, int toId, int fromId1, int fromId2, double t) { global::vtkDataSetAttributes* nativeAttributes; System.IntPtr attributesPtr = attributes.GetNativePointer();
            nativeAttributes = global::Module1.tw((global::vtkObjectBase*)attributesPtr.ToPointer()); if (!(0 != (nint)nativeAttributes)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.uh(nativeAttributes, toId, fromId1, fromId2, t); }
        /// <summary>
        /// Converts the eight object arguments in parameter order through nn, no, nl and nm, then
        /// np for both point-data arguments and nq for both cell-data arguments. Only the filter
        /// pointer gets the zero check that raises ApplicationException. A null argument throws
        /// NullReferenceException at its own GetNativePointer call, before the filter pointer is
        /// looked at.
        /// </summary>
        public unsafe void ClipBox(vtkPoints newPoints, vtkGenericCell cell, vtkPointLocator locator, vtkCellArray tets, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell; global::vtkPoints* nativePoints = global::Module1.nn(newPoints.GetNativePointer()); nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(tets.GetNativePointer());
            // Input and output data are converted separately, so passing the same object as both
            // inPD and outPD, or as both inCD and outCD, hands the native call the same pointer
            // twice.
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            // The arguments to un follow the managed parameter order exactly, with self prepended
            // and cellId passed by value between inCD and outCD.
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.un(self, nativePoints, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Same conversion order and self check as ClipBox; the only difference is the final call,
        /// which goes to Module1.uo.
        /// </summary>
        public unsafe void ClipHexahedron(vtkPoints newPoints, vtkGenericCell cell, vtkPointLocator locator, vtkCellArray tets, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell; global::vtkPoints* nativePoints = global::Module1.nn(newPoints.GetNativePointer()); nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(tets.GetNativePointer());
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.uo(self, nativePoints, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Same conversion order and self check as ClipBox, ending in Module1.up; the cell array
        /// argument tets goes through nm like in the other clip methods.
        /// </summary>
        public unsafe void ClipBox2D(vtkPoints newPoints, vtkGenericCell cell, vtkPointLocator locator, vtkCellArray tets, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell; global::vtkPoints* nativePoints = global::Module1.nn(newPoints.GetNativePointer()); nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(tets.GetNativePointer());
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.up(self, nativePoints, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Identical sequence to ClipBox2D except that the final call is Module1.uq.
        /// </summary>
        public unsafe void ClipHexahedron2D(vtkPoints newPoints, vtkGenericCell cell, vtkPointLocator locator, vtkCellArray tets, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell; global::vtkPoints* nativePoints = global::Module1.nn(newPoints.GetNativePointer()); nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(tets.GetNativePointer());
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.uq(self, nativePoints, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Follows the ClipBox pattern with the cell array named lines, still converted by nm, and
        /// ends in Module1.ur.
        /// </summary>
        public unsafe void ClipBox1D(vtkPoints newPoints, vtkGenericCell cell, vtkPointLocator locator, vtkCellArray lines, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell; global::vtkPoints* nativePoints = global::Module1.nn(newPoints.GetNativePointer()); nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(lines.GetNativePointer());
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.ur(self, nativePoints, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Identical sequence to ClipBox1D except that the final call is Module1.us.
        /// </summary>
        public unsafe void ClipHexahedron1D(vtkPoints newPoints, vtkGenericCell cell, vtkPointLocator locator, vtkCellArray lines, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell; global::vtkPoints* nativePoints = global::Module1.nn(newPoints.GetNativePointer()); nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(lines.GetNativePointer());
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.us(self, nativePoints, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Takes no vtkPoints argument, so conversion starts with the cell through no. The
        /// remaining order and the self check match the other clip methods, and ut receives self
        /// plus eight arguments: cell, locator, verts, inPD, outPD, inCD, cellId, outCD.
        /// </summary>
        public unsafe void ClipBox0D(vtkGenericCell cell, vtkPointLocator locator, vtkCellArray verts, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(verts.GetNativePointer());
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.ut(self, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Identical sequence to ClipBox0D except that the final call is Module1.uu.
        /// </summary>
        public unsafe void ClipHexahedron0D(vtkGenericCell cell, vtkPointLocator locator, vtkCellArray verts, vtkPointData inPD, vtkPointData outPD, vtkCellData inCD, int cellId, vtkCellData outCD) { global::vtkBoxClipDataSet* self; global::vtkCellData* nativeOutCD, nativeInCD; global::vtkPointData* nativeOutPD, nativeInPD; global::vtkCellArray* nativeCells; global::vtkPointLocator* nativeLocator; global::vtkGenericCell* nativeCell = global::Module1.no(cell.GetNativePointer()); nativeLocator = global::Module1.nl(locator.GetNativePointer()); nativeCells = global::Module1.nm(verts.GetNativePointer());
            nativeInPD = global::Module1.np(inPD.GetNativePointer()); nativeOutPD = global::Module1.np(outPD.GetNativePointer()); nativeInCD = global::Module1.nq(inCD.GetNativePointer()); nativeOutCD = global::Module1.nq(outCD.GetNativePointer()); System.IntPtr instance = m_instance; self = global::Module1.tt((global::vtkObjectBase*)instance.ToPointer());
            if (!(0 != (nint)self)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } global::Module1.uu(self, nativeCell, nativeLocator, nativeCells, nativeInPD, nativeOutPD, nativeInCD, cellId, nativeOutCD); }
        /// <summary>
        /// Chains to base(false) first and only then asks Module1.uc for a new native object.
        /// </summary>
        public unsafe vtkBoxClipDataSet() : base(false) {
            // succeeded becomes true only after SetNativePointer returns. If uc or
            // SetNativePointer throws, the finally block disposes the partly built object through
            // base.Dispose(true) and the exception still propagates to the caller.
            bool succeeded = false; try { nint native = new System.IntPtr((void*)global::Module1.uc()); base.SetNativePointer(native); succeeded = true; } finally { if (!succeeded) { base.Dispose(true); } } }
        /// <summary>
        /// Passes donothing straight to the base constructor and makes no native call of its own.
        /// </summary>
        public vtkBoxClipDataSet([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing) { }
        /// <summary>
        /// Wraps an existing native pointer without allocating; NewInstance and SafeDownCast build
        /// their results through this form with bConst false.
        /// </summary>
        public vtkBoxClipDataSet(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
        /// <summary>
        /// Both branches reach the base with the flag unchanged: for disposing true the call sits
        /// in a finally after an empty try, and for false it is made directly.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) { if (disposing) { try { } finally { base.Dispose(true); } } else { base.Dispose(false); } } } }
