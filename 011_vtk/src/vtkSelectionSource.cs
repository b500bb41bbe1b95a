/*
 * Wraps a native selection source whose criteria are built up through calls. Ids and string ids
 * are added per piece. Locations, thresholds and block numbers are added as plain values. Each
 * kind is cleared by its own RemoveAll method. Every method re-casts the stored pointer through
 * Module1 and throws ApplicationException on a zero cast before calling native code. AddStringID
 * is the only method that marshals data by hand. It copies the string into unmanaged ANSI memory
 * for the length of one native call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    ///  -
    ///  vtkSelectionSource - produce a selection from various sources of internal data
    /// </summary>
    ///<remarks>
    ///  vtkSelectionSource - produce a selection from various sources of internal data
  ///  
  ///  .SECTION Description
  ///  vtkSelectionSource is a source of selections.
  ///  
  ///  To use this source, specify what is selected by ids, string ids, locations,
  ///  thresholds or blocks. Thresholds are given as a minimum and a maximum,
  ///  locations as points. Use the AddXXX() and RemoveAllXXX() methods to set
  ///  this information.
    /// </remarks>


    public class vtkSelectionSource : vtkSelectionAlgorithm {
        /// <summary>
        /// Copies the native class name into a managed string as ANSI text; a zero pointer becomes
        /// null.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkSelectionSource* tmp;
            IntPtr tmpStr;
            sbyte* catStr;
            // The cast is repeated on every call, so a wrapper of the wrong native type fails here
            // and never reaches native code.
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return Marshal.PtrToStringAnsi(tmpStr);
        }
        /// <summary>
        /// Creates another native object of the same type and wraps it with bConst false.
        /// </summary>
        public unsafe vtkSelectionSource NewInstance() {
            global::vtkSelectionSource* tmp;
            IntPtr tmpStr;
            global::vtkSelectionSource* catStr;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectionSource_NewInstance(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectionSource(tmpStr, false);
        }
        public unsafe static vtkSelectionSource SafeDownCast(vtkObject o) {
            global::vtkObject* tmp;
            IntPtr tmpStr;
            global::vtkSelectionSource* catStr;
            // This is a two-step cast: first to the common object type, where zero throws, then to
            // this type. A null o raises NullReferenceException at GetNativePointer.
            tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (tmp == (global::vtkObject*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectionSource(tmpStr, false);
        }
        /// <summary>
        /// Both ints are forwarded in the order piece, then id. The wrapper checks neither value,
        /// and repeated calls add further entries rather than replacing earlier ones.
        /// </summary>
        public unsafe void AddID(int piece, int id) {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_AddID(tmp, piece, id);
        }
        /// <summary>
        /// Copies id into unmanaged ANSI memory, passes that pointer for the given piece, then
        /// frees it. The pointer is valid only during the native call. For example, "abc" takes
        /// four bytes, including the terminating null. A null id gives a zero pointer, and
        /// FreeHGlobal ignores a zero pointer. Characters outside the ANSI code page may not
        /// survive the conversion.
        /// </summary>
        public unsafe void AddStringID(int piece, String id) {
            global::vtkSelectionSource* tmp;
            IntPtr gcHandleId;
            sbyte* lid;
            IntPtr ggHandleId;
            // The copy is made before the instance check, so the managed string is already in
            // unmanaged memory when the downcast is tested.
            gcHandleId = Marshal.StringToHGlobalAnsi(id);
            lid = (sbyte*)gcHandleId.ToPointer();
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_AddStringID(tmp, piece, lid);
            // Rebuilds an IntPtr from lid, which points at the same address StringToHGlobalAnsi
            // returned, so FreeHGlobal releases exactly that block.
            ggHandleId = new IntPtr(lid);
            Marshal.FreeHGlobal(ggHandleId);
        }
        /// <summary>
        /// Adds one point as three separate doubles. Each call adds another location, and
        /// RemoveAllLocations clears them.
        /// </summary>
        public unsafe void AddLocation(double x, double y, double z) {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_AddLocation(tmp, x, y, z);
        }
        /// <summary>
        /// The bounds are passed in the order min, then max, and the wrapper does not check that
        /// min is at most max. Each call adds one more pair.
        /// </summary>
        public unsafe void AddThreshold(double min, double max) {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_AddThreshold(tmp, min, max);
        }
        /// <summary>
        /// The block number is forwarded unchecked and adds to any blocks already given.
        /// </summary>
        public unsafe void AddBlock(int blockno) {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_AddBlock(tmp, blockno);
        }
        /// <summary>
        /// Each RemoveAll method clears one kind of criterion only. For example, RemoveAllIDs
        /// leaves string ids, thresholds, locations and blocks in place.
        /// </summary>
        public unsafe void RemoveAllIDs() {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_RemoveAllIDs(tmp);
        }
        /// <summary>
        /// Clears the entries added by AddStringID. No managed memory is involved, because each
        /// string copy was freed when its add call returned.
        /// </summary>
        public unsafe void RemoveAllStringIDs() {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_RemoveAllStringIDs(tmp);
        }
        /// <summary>
        /// Clears the pairs added by AddThreshold.
        /// </summary>
        public unsafe void RemoveAllThresholds() {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_RemoveAllThresholds(tmp);
        }
        /// <summary>
        /// Clears the points added by AddLocation.
        /// </summary>
        public unsafe void RemoveAllLocations() {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_RemoveAllLocations(tmp);
        }
        /// <summary>
        /// Clears the numbers added by AddBlock.
        /// </summary>
        public unsafe void RemoveAllBlocks() {
            global::vtkSelectionSource* tmp;
            tmp = Module1.vtkSelectionSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionSource_RemoveAllBlocks(tmp);
        }
        /// <summary>
        /// The base is built with false, then the native source is created and its pointer is
        /// stored.
        /// </summary>
        public unsafe vtkSelectionSource()
          : base(false) {
            bool success = false;
            try {
                IntPtr v = new IntPtr(Module1.vtkSelectionSource_New());
                SetNativePointer(v);
                success = true;
            }
            finally {
                // This runs only if New or SetNativePointer threw; the partial wrapper is disposed
                // and the exception still reaches the caller.
                if (!success)
                    this.Dispose(true);
            }
        }
        public vtkSelectionSource([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base(donothing) {
        }
        public vtkSelectionSource(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base(native, bConst) {
        }
        /// <summary>
        /// The new modifier hides the inherited member of this name inside this type with an empty
        /// body.
        /// </summary>
        private new void MarkAsUsed() {
        }
        /// <summary>
        /// Forwards the disposing flag to the base in both branches; the finally keeps the base
        /// call running even if code placed in the empty try were to throw.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                }
                finally { base.Dispose(true); }
            }
            else
                base.Dispose(false);
        }
    }
}
