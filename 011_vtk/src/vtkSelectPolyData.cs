/*
 * Wraps a native mesh-selection filter. Managed code can choose which region the loop selection
 * keeps, read that choice back as text, and fetch two extra outputs: the unselected part and the
 * selection edges. Each call re-casts the stored pointer through Module1 and throws
 * ApplicationException on a zero result before calling native code. Returned meshes are wrapped in
 * fresh vtkPolyData objects with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    ///  -
    ///  vtkSelectPolyData - selects portion of polygonal mesh; reverse of vtkClipPolyData
    /// </summary>
    ///<remarks>
    ///  vtkSelectPolyData - selects portion of polygonal mesh; reverse of vtkClipPolyData
  ///  
  ///  .SECTION Description
  ///  vtkSelectPolyData is a filter that selects polygonal data based on
  ///  defining loops for the data.
  ///  
  ///  vtkSelectPolyData operates on a polygonal mesh:
  ///  
  ///  1) First it triangulates the mesh
  ///  
  ///  2) Build closed loop by connecting various mesh edges
  ///  
  ///  3) Extract region based on either smallest region, largest region, or
  ///  region closest to a point.
    /// </remarks>


    public class vtkSelectPolyData : vtkPolyDataAlgorithm {
        /// <summary>
        /// Copies the native class name into a managed string as ANSI text; a zero pointer becomes
        /// null.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkSelectPolyData* tmp;
            IntPtr tmpStr;
            sbyte* catStr;
            // The cast is repeated on every call, so an instance of the wrong native type fails
            // here and never reaches the native method.
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return Marshal.PtrToStringAnsi(tmpStr);
        }
        /// <summary>
        /// Returns a second wrapper around a newly made native object of the same type, with bConst
        /// false.
        /// </summary>
        public unsafe vtkSelectPolyData NewInstance() {
            global::vtkSelectPolyData* tmp;
            IntPtr tmpStr;
            global::vtkSelectPolyData* catStr;
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectPolyData_NewInstance(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectPolyData(tmpStr, false);
        }
        public unsafe static vtkSelectPolyData SafeDownCast(vtkObject o) {
            global::vtkObject* tmp;
            IntPtr tmpStr;
            global::vtkSelectPolyData* catStr;
            // This is a two-step cast: first to the common object type, where zero throws, then to
            // this type, whose result is wrapped as returned. A null o raises
            // NullReferenceException.
            tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (tmp == (global::vtkObject*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectPolyData(tmpStr, false);
        }
        /// <summary>
        /// Each of the three SetSelectionModeTo methods forwards one fixed choice and takes no
        /// value. In this class the choice can be read back only as text, through
        /// GetSelectionModeAsString.
        /// </summary>
        public unsafe void SetSelectionModeToSmallestRegion() {
            global::vtkSelectPolyData* tmp;
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectPolyData_SetSelectionModeToSmallestRegion(tmp);
        }
        /// <summary>
        /// Works like SetSmallestRegion but picks the largest region; calling several setters in a
        /// row leaves the last one in effect on the native side.
        /// </summary>
        public unsafe void SetSelectionModeToLargestRegion() {
            global::vtkSelectPolyData* tmp;
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectPolyData_SetSelectionModeToLargestRegion(tmp);
        }
        /// <summary>
        /// Picks the region closest to a point. No point is passed here, so this call only switches
        /// the mode.
        /// </summary>
        public unsafe void SetSelectionModeToClosestPointRegion() {
            global::vtkSelectPolyData* tmp;
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectPolyData_SetSelectionModeToClosestPointRegion(tmp);
        }
        /// <summary>
        /// The mode name comes back as an ANSI char pointer and is copied into a managed string.
        /// This method never frees the native buffer, and a zero pointer yields null.
        /// </summary>
        public unsafe String GetSelectionModeAsString() {
            global::vtkSelectPolyData* tmp;
            IntPtr tmpStr;
            sbyte* catStr;
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectPolyData_GetSelectionModeAsString(tmp);
            tmpStr = new IntPtr(catStr);
            return Marshal.PtrToStringAnsi(tmpStr);
        }
        /// <summary>
        /// Each call wraps the returned pointer in a new vtkPolyData, so two calls give two managed
        /// objects and they should not be compared by reference.
        /// </summary>
        public unsafe vtkPolyData GetUnselectedOutput() {
            global::vtkSelectPolyData* tmp;
            IntPtr tmpStr;
            global::vtkPolyData* catStr;
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectPolyData_GetUnselectedOutput(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkPolyData(tmpStr, false);
        }
        /// <summary>
        /// Works like GetUnselectedOutput for the edges output: the native pointer is wrapped in a
        /// new vtkPolyData with bConst false.
        /// </summary>
        public unsafe vtkPolyData GetSelectionEdges() {
            global::vtkSelectPolyData* tmp;
            IntPtr tmpStr;
            global::vtkPolyData* catStr;
            tmp = Module1.vtkSelectPolyData_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectPolyData_GetSelectionEdges(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkPolyData(tmpStr, false);
        }
        /// <summary>
        /// The base is built with false, then the native filter is created and its pointer is
        /// stored through SetNativePointer.
        /// </summary>
        public unsafe vtkSelectPolyData()
          : base(false) {
            bool success = false;
            try {
                IntPtr v = new IntPtr(Module1.vtkSelectPolyData_New());
                SetNativePointer(v);
                success = true;
            }
            finally {
                // This runs only after a failure in New or SetNativePointer; the wrapper is
                // disposed and the exception continues to the caller.
                if (!success)
                    this.Dispose(true);
            }
        }
        public vtkSelectPolyData([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base(donothing) {
        }
        public vtkSelectPolyData(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
