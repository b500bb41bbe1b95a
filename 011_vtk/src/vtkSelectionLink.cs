/*
 * Wraps a native link object that holds one selection and a list of domain-map tables. Managed
 * code can set the selection, add or remove single tables, clear them all, count them and fetch
 * one by index. Each method re-casts the stored pointer, and any table or selection argument,
 * through Module1 and throws ApplicationException on a zero cast before the native call. A fetched
 * table comes back in a new vtkTable wrapper with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    ///  -
    ///  vtkSelectionLink - Link of a selection to other representations of that selection
    /// </summary>
    ///<remarks>
    ///  vtkSelectionLink - Link of a selection to other representations of that selection
  ///  
  ///  .SECTION Description
  ///  This link is useful for representing the same selection in different domains.
  ///  Some selections have an attribute that maps to a set of ids in a different
  ///  domain. A selection link holds a selection and maintains a set of domain
  ///  maps, given as tables, which can be added, removed and queried.
    /// </remarks>


    public class vtkSelectionLink : vtkSelectionAlgorithm {
        /// <summary>
        /// Copies the native class name into a managed string as ANSI text; a zero pointer becomes
        /// null.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkSelectionLink* tmp;
            IntPtr tmpStr;
            sbyte* catStr;
            // The instance is re-cast on each call, so a wrapper of the wrong native type fails
            // here and never reaches native code.
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return Marshal.PtrToStringAnsi(tmpStr);
        }
        /// <summary>
        /// Creates another native object of the same type and wraps it with bConst false.
        /// </summary>
        public unsafe vtkSelectionLink NewInstance() {
            global::vtkSelectionLink* tmp;
            IntPtr tmpStr;
            global::vtkSelectionLink* catStr;
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectionLink_NewInstance(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectionLink(tmpStr, false);
        }
        public unsafe static vtkSelectionLink SafeDownCast(vtkObject o) {
            global::vtkObject* tmp;
            IntPtr tmpStr;
            global::vtkSelectionLink* catStr;
            // This is a two-step cast: first to the common object type, where zero throws, then to
            // this type. A null o raises NullReferenceException at GetNativePointer.
            tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (tmp == (global::vtkObject*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectionLink(tmpStr, false);
        }
        /// <summary>
        /// The selection argument is cast before the instance, so a wrong argument throws first; a
        /// null selection raises NullReferenceException.
        /// </summary>
        public unsafe void SetSelection(vtkSelection selection) {
            global::vtkSelectionLink* tmp;
            global::vtkSelection* tmp_selection;
            tmp_selection = Module1.vtkSelection_SafeDownCast((global::vtkObjectBase*)selection.GetNativePointer().ToPointer());
            if (tmp_selection == (global::vtkSelection*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionLink_SetSelection(tmp, tmp_selection);
        }
        /// <summary>
        /// The table is checked before the link, so a non-table object never reaches the native
        /// add. This wrapper does nothing about duplicates; adding the same table twice is left to
        /// native code.
        /// </summary>
        public unsafe void AddDomainMap(vtkTable map) {
            global::vtkSelectionLink* tmp;
            global::vtkTable* tmp_map;
            tmp_map = Module1.vtkTable_SafeDownCast((global::vtkObjectBase*)map.GetNativePointer().ToPointer());
            if (tmp_map == (global::vtkTable*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionLink_AddDomainMap(tmp, tmp_map);
        }
        /// <summary>
        /// The same table object that was added must be passed here. The wrapper only forwards its
        /// pointer and reports nothing if the table was never added.
        /// </summary>
        public unsafe void RemoveDomainMap(vtkTable map) {
            global::vtkSelectionLink* tmp;
            global::vtkTable* tmp_map;
            tmp_map = Module1.vtkTable_SafeDownCast((global::vtkObjectBase*)map.GetNativePointer().ToPointer());
            if (tmp_map == (global::vtkTable*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionLink_RemoveDomainMap(tmp, tmp_map);
        }
        /// <summary>
        /// Clears the whole list in one native call. Afterwards GetNumberOfDomainMaps reports
        /// whatever count the native side then holds.
        /// </summary>
        public unsafe void RemoveAllDomainMaps() {
            global::vtkSelectionLink* tmp;
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectionLink_RemoveAllDomainMaps(tmp);
        }
        /// <summary>
        /// The native count is returned unchanged. Use it to bound loops over GetDomainMap, because
        /// that method does not check its index.
        /// </summary>
        public unsafe int GetNumberOfDomainMaps() {
            global::vtkSelectionLink* tmp;
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkSelectionLink_GetNumberOfDomainMaps(tmp);
        }
        /// <summary>
        /// The index i goes to native code with no range check on the managed side. For example, a
        /// loop over GetNumberOfDomainMaps results must stay inside that count.
        /// </summary>
        public unsafe vtkTable GetDomainMap(int i) {
            global::vtkSelectionLink* tmp;
            IntPtr tmpStr;
            global::vtkTable* catStr;
            tmp = Module1.vtkSelectionLink_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectionLink*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectionLink_GetDomainMap(tmp, i);
            tmpStr = new IntPtr(catStr);
            // Each call builds a new vtkTable wrapper, so fetching the same index twice gives two
            // managed objects.
            return new vtkTable(tmpStr, false);
        }
        /// <summary>
        /// The base is built with false, then the native link is created and stored through
        /// SetNativePointer.
        /// </summary>
        public unsafe vtkSelectionLink()
          : base(false) {
            bool success = false;
            try {
                IntPtr v = new IntPtr(Module1.vtkSelectionLink_New());
                SetNativePointer(v);
                success = true;
            }
            finally {
                // This runs only if New or SetNativePointer threw; the half-built wrapper is
                // disposed and the exception propagates.
                if (!success)
                    this.Dispose(true);
            }
        }
        public vtkSelectionLink([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base(donothing) {
        }
        public vtkSelectionLink(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base(native, bConst) {
        }
        /// <summary>
        /// The new modifier hides the inherited member of this name inside this type with an empty
        /// body.
        /// </summary>
        private new void MarkAsUsed() {
        }
        /// <summary>
        /// Passes the disposing flag to the base in both branches; the finally keeps the base call
        /// running even if code placed in the empty try were to throw.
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
