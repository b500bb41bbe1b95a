/*
 * Wraps a native filter that marks dataset points as inside or outside a closed polygonal surface.
 * It offers two routes. In the pipeline route the surface is given by SetSurface or
 * SetSurfaceConnection and the filter runs as a dataset algorithm. In the direct route Initialize
 * is called, then IsInsideSurface once per point, then Complete. Every method re-casts the stored
 * pointer, and each object argument, through Module1 and throws ApplicationException on a zero
 * cast before any native call. Object results are wrapped in new managed objects with bConst
 * false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    ///  -
    ///  vtkSelectEnclosedPoints - mark points as to whether they are inside a closed surface
    /// </summary>
    ///<remarks>
    ///  vtkSelectEnclosedPoints - mark points as to whether they are inside a
  ///  closed surface
  ///  
  ///  .SECTION Description
  ///  This filter takes as input any dataset and a closed surface
  ///  represented by polygonal data. The filter will mark all input points
  ///  as either being inside or outside of the closed surface.
  ///  
  ///  To use this filter - specify a closed surface as input through the
  ///  method SetSurface (a second input). Then set any input dataset and
  ///  the inside/outside results will be entered into the point data
  ///  attribute list. Single points can also be tested after calling
  ///  Initialize with a surface, using IsInsideSurface, followed by Complete.
    /// </remarks>


    public class vtkSelectEnclosedPoints : vtkDataSetAlgorithm {
        /// <summary>
        /// Copies the native class name into a managed string as ANSI text; a zero pointer from the
        /// native side becomes null.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkSelectEnclosedPoints* tmp;
            IntPtr tmpStr;
            sbyte* catStr;
            // The instance pointer is re-checked on every call, so a wrapper that does not hold
            // this native type fails here and never reaches the native method.
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return Marshal.PtrToStringAnsi(tmpStr);
        }
        /// <summary>
        /// Wraps the new native object the same way as the object-returning getters below, with
        /// bConst false.
        /// </summary>
        public unsafe vtkSelectEnclosedPoints NewInstance() {
            global::vtkSelectEnclosedPoints* tmp;
            IntPtr tmpStr;
            global::vtkSelectEnclosedPoints* catStr;
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectEnclosedPoints_NewInstance(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectEnclosedPoints(tmpStr, false);
        }
        public unsafe static vtkSelectEnclosedPoints SafeDownCast(vtkObject o) {
            global::vtkObject* tmp;
            IntPtr tmpStr;
            global::vtkSelectEnclosedPoints* catStr;
            // This is a two-step cast: first to the common object type, where zero throws, then to
            // this type. A null o raises NullReferenceException at GetNativePointer.
            tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (tmp == (global::vtkObject*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSelectEnclosedPoints(tmpStr, false);
        }
        /// <summary>
        /// The argument is cast before the instance, so a surface of the wrong type throws before
        /// this object's own pointer is checked; a null pd raises NullReferenceException.
        /// </summary>
        public unsafe void SetSurface(vtkPolyData pd) {
            global::vtkSelectEnclosedPoints* tmp;
            global::vtkPolyData* tmp_pd;
            tmp_pd = Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)pd.GetNativePointer().ToPointer());
            if (tmp_pd == (global::vtkPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            // Both pointers have passed their zero checks at this point, so the native setter only
            // ever receives non-zero pointers from this wrapper.
            Module1.vtkSelectEnclosedPoints_SetSurface(tmp, tmp_pd);
        }
        /// <summary>
        /// Takes the surface as an algorithm output port instead of a finished vtkPolyData object.
        /// The argument and the instance are checked in the same order as in SetSurface.
        /// </summary>
        public unsafe void SetSurfaceConnection(vtkAlgorithmOutput algOutput) {
            global::vtkSelectEnclosedPoints* tmp;
            global::vtkAlgorithmOutput* tmp_algOutput;
            tmp_algOutput = Module1.vtkAlgorithmOutput_SafeDownCast((global::vtkObjectBase*)algOutput.GetNativePointer().ToPointer());
            if (tmp_algOutput == (global::vtkAlgorithmOutput*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectEnclosedPoints_SetSurfaceConnection(tmp, tmp_algOutput);
        }
        /// <summary>
        /// Looks the surface up in the given information vector rather than reading it from this
        /// filter's own stored state. A null sourceInfo raises NullReferenceException before the
        /// instance check.
        /// </summary>
        public unsafe vtkPolyData GetSurface(vtkInformationVector sourceInfo) {
            global::vtkSelectEnclosedPoints* tmp;
            global::vtkInformationVector* tmp_sourceInfo;
            IntPtr tmpStr;
            global::vtkPolyData* catStr;
            tmp_sourceInfo = Module1.vtkInformationVector_SafeDownCast((global::vtkObjectBase*)sourceInfo.GetNativePointer().ToPointer());
            if (tmp_sourceInfo == (global::vtkInformationVector*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectEnclosedPoints_GetSurface(tmp, tmp_sourceInfo);
            tmpStr = new IntPtr(catStr);
            // Each call builds a new managed vtkPolyData around the returned pointer, so two
            // results should not be compared by reference.
            return new vtkPolyData(tmpStr, false);
        }
        /// <summary>
        /// This overload has no argument, so the native side resolves the surface from this filter
        /// itself.
        /// </summary>
        public unsafe vtkPolyData GetSurface() {
            global::vtkSelectEnclosedPoints* tmp;
            IntPtr tmpStr;
            global::vtkPolyData* catStr;
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSelectEnclosedPoints_GetSurface(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkPolyData(tmpStr, false);
        }
        /// <summary>
        /// The input point id is passed straight through, and the int result is returned unchanged;
        /// the managed side checks no range.
        /// </summary>
        public unsafe int IsInside(int inputPtId) {
            global::vtkSelectEnclosedPoints* tmp;
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkSelectEnclosedPoints_IsInside(tmp, inputPtId);
        }
        /// <summary>
        /// Starts the direct route. The wrapper does not enforce the order Initialize,
        /// IsInsideSurface, Complete, so the caller must keep it.
        /// </summary>
        public unsafe void Initialize(vtkPolyData surface) {
            global::vtkSelectEnclosedPoints* tmp;
            global::vtkPolyData* tmp_surface;
            // A null or wrongly typed surface throws here, before this object is touched.
            tmp_surface = Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)surface.GetNativePointer().ToPointer());
            if (tmp_surface == (global::vtkPolyData*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectEnclosedPoints_Initialize(tmp, tmp_surface);
        }
        /// <summary>
        /// The point's three coordinates go to native code as separate doubles, not as an array.
        /// The result is the native int, unchanged.
        /// </summary>
        public unsafe int IsInsideSurface(double x, double y, double z) {
            global::vtkSelectEnclosedPoints* tmp;
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkSelectEnclosedPoints_IsInsideSurface(tmp, x, y, z);
        }
        /// <summary>
        /// Ends the direct route begun by Initialize. It takes no surface, so it acts on whatever
        /// Initialize stored on the native side.
        /// </summary>
        public unsafe void Complete() {
            global::vtkSelectEnclosedPoints* tmp;
            tmp = Module1.vtkSelectEnclosedPoints_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSelectEnclosedPoints*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkSelectEnclosedPoints_Complete(tmp);
        }
        /// <summary>
        /// The base is built with false, then the native filter is created and its pointer is
        /// stored.
        /// </summary>
        public unsafe vtkSelectEnclosedPoints()
          : base(false) {
            bool success = false;
            try {
                IntPtr v = new IntPtr(Module1.vtkSelectEnclosedPoints_New());
                SetNativePointer(v);
                success = true;
            }
            finally {
                // If New or SetNativePointer threw, the partial wrapper is disposed, and the
                // exception still propagates because there is no catch.
                if (!success)
                    this.Dispose(true);
            }
        }
        public vtkSelectEnclosedPoints([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base(donothing) {
        }
        public vtkSelectEnclosedPoints(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base(native, bConst) {
        }
        /// <summary>
        /// The new modifier hides the inherited member of this name with an empty body for calls
        /// made through this type.
        /// </summary>
        private new void MarkAsUsed() {
        }
        /// <summary>
        /// Forwards the disposing flag unchanged to the base in both branches; the finally keeps
        /// the base call running even if code placed in the empty try were to throw.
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
