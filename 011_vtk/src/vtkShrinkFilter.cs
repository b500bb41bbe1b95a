using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    ///  -
    ///  vtkShrinkFilter - shrink cells composing an arbitrary data set
    /// </summary>
    ///<remarks>
    ///  vtkShrinkFilter - shrink cells composing an arbitrary data set
  ///  
  ///  .SECTION Description
  ///  vtkShrinkFilter shrinks cells composing an arbitrary data set
  ///  towards their centroid. The centroid of a cell is computed as the
  ///  average position of the cell points. Shrinking results in 
  ///  separating the cells from one another making it easier to visualize
  ///  cell shape and position. It also is a useful filter for understanding
  ///  values associated with shared vertices (because the shared vertices
  ///  are duplicated for each cell, and then shrunk separately).
  ///  
  ///  The output of the filter is an unstructured grid.
  ///  
  ///  .SECTION Caveats
  ///  It is possible to turn cells inside out or cause self intersection
  ///  in special cases. Non-planar quads and hexes can self intersect if
  ///  shrunk too much. Users should also be aware that concave cells can
  ///  shrink towards their centroid in such a way that the shrunken cell
  ///  is outside of the original cell.
    /// </remarks>


    public class vtkShrinkFilter : vtkUnstructuredGridAlgorithm {
        /// <summary>
        /// Each member downcasts m_instance to vtkShrinkFilter and throws ApplicationException when
        /// that fails, so no native call uses a pointer of the wrong type. The class name is
        /// returned as a managed ANSI copy.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkShrinkFilter* tmp;
            IntPtr tmpStr;
            sbyte* catStr;
            tmp = Module1.vtkShrinkFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkShrinkFilter*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return Marshal.PtrToStringAnsi(tmpStr);
        }
        public unsafe vtkShrinkFilter NewInstance() {
            global::vtkShrinkFilter* tmp;
            IntPtr tmpStr;
            global::vtkShrinkFilter* catStr;
            tmp = Module1.vtkShrinkFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkShrinkFilter*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            // The new native object has the same class as this one and is wrapped with bConst
            // false.
            catStr = Module1.vtkShrinkFilter_NewInstance(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkShrinkFilter(tmpStr, false);
        }
        public unsafe static vtkShrinkFilter SafeDownCast(vtkObject o) {
            global::vtkObject* tmp;
            IntPtr tmpStr;
            global::vtkShrinkFilter* catStr;
            // A null o throws NullReferenceException; a native pointer that is not a vtkObject
            // throws ApplicationException.
            tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (tmp == (global::vtkObject*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkShrinkFilter_SafeDownCast((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkShrinkFilter(tmpStr, false);
        }
        public unsafe vtkShrinkFilter()
          : base(false) {
            // success turns true only after SetNativePointer returns, so a failure in either step
            // disposes the wrapper before the exception propagates.
            bool success = false;
            try {
                IntPtr v = new IntPtr(Module1.vtkShrinkFilter_New());
                SetNativePointer(v);
                success = true;
            }
            finally {
                if (!success)
                    this.Dispose(true);
            }
        }
        public vtkShrinkFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base(donothing) {
        }
        public vtkShrinkFilter(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base(native, bConst) {
        }
        private new void MarkAsUsed() {
        }
        /// <summary>
        /// base.Dispose(true) sits in finally so it still runs if cleanup in the try throws; the
        /// finalizer path calls base.Dispose(false) directly.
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
