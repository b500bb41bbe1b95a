/*
 * Wraps a native sector source so managed code can create one, read its class name, make another
 * object of the same native type, or cast a general object to this type. Each instance method
 * first re-casts the stored pointer through Module1 and throws ApplicationException when that cast
 * gives zero.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    ///  -
    ///  vtkSectorSource - creates a sector as polygonal data
    /// </summary>
    ///<remarks>
    ///  vtkSectorSource - creates a sector as polygonal data
  ///  
  ///  .SECTION Description
  ///  vtkSectorSource is a polygonal data source that produces a sector.
    /// </remarks>


    public class vtkSectorSource : vtkPolyDataAlgorithm {
        /// <summary>
        /// Copies the native class name into a managed string as ANSI text; Marshal.PtrToStringAnsi
        /// returns null if the native side returns a zero pointer.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkSectorSource* tmp;
            IntPtr tmpStr;
            sbyte* catStr;
            // The stored pointer is re-cast on every call and never cached, so a zero result stops
            // the call here before any native method receives it.
            tmp = Module1.vtkSectorSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSectorSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return Marshal.PtrToStringAnsi(tmpStr);
        }
        /// <summary>
        /// Asks the native object for a new instance of its own type and wraps the returned pointer
        /// with bConst false.
        /// </summary>
        public unsafe vtkSectorSource NewInstance() {
            global::vtkSectorSource* tmp;
            IntPtr tmpStr;
            global::vtkSectorSource* catStr;
            tmp = Module1.vtkSectorSource_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (tmp == (global::vtkSectorSource*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            catStr = Module1.vtkSectorSource_NewInstance(tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSectorSource(tmpStr, false);
        }
        public unsafe static vtkSectorSource SafeDownCast(vtkObject o) {
            global::vtkObject* tmp;
            IntPtr tmpStr;
            global::vtkSectorSource* catStr;
            // The first cast is to the common object type, and a zero result throws.
            // GetNativePointer is called on o directly, so a null o raises NullReferenceException.
            tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (tmp == (global::vtkObject*)0)
                throw new ApplicationException("Could not downcast pointer to native class.");
            // The second cast is to this type, and its result is wrapped as returned.
            catStr = Module1.vtkSectorSource_SafeDownCast((global::vtkObjectBase*)tmp);
            tmpStr = new IntPtr(catStr);
            return new vtkSectorSource(tmpStr, false);
        }
        public unsafe vtkSectorSource()
          : base(false) {
            bool success = false;
            try {
                IntPtr v = new IntPtr(Module1.vtkSectorSource_New());
                SetNativePointer(v);
                success = true;
            }
            finally {
                // This runs only when New or SetNativePointer threw. The partly built wrapper is
                // disposed, and because there is no catch the exception still reaches the caller.
                if (!success)
                    this.Dispose(true);
            }
        }
        public vtkSectorSource([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base(donothing) {
        }
        public vtkSectorSource(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base(native, bConst) {
        }
        private new void MarkAsUsed() {
        }
        /// <summary>
        /// Both branches end in base.Dispose with the incoming flag; the finally keeps that call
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
