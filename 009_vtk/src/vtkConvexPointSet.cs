/*
 * Exposes a native convex-point-set cell through a managed class. Every wrapped call converts
 * m_instance through Module1.agv, throws ApplicationException if that gives zero, and then
 * forwards to a Module1 entry point. Returned pointers are wrapped in new managed objects. The
 * parameterless constructor creates the native object these calls depend on.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

    public class vtkConvexPointSet : vtkCell3D
    {

        #region Methods



        /// <summary>
        ///  Return the class name as a string. 
        /// </summary>
        public unsafe string GetClassName()
        {
              // The instance pointer is cast to vtkObjectBase* before conversion, since that is
              // the type Module1.agv accepts for every object pointer passed in this class.
              global::vtkConvexPointSet* tempThis0 = Module1.agv((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              sbyte * temp0 = Module1.vo((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              
              // The string is copied out of native memory, so the caller keeps a managed value; a
              // zero pointer gives null.
              return Marshal.PtrToStringAnsi(intPtr0);
        }


        public unsafe vtkConvexPointSet NewInstance()
        {
              global::vtkConvexPointSet* tempThis0 = Module1.agv((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkConvexPointSet* temp0 = Module1.agw(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkConvexPointSet cppReturn = new vtkConvexPointSet(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// o must not be null. Only the Module1.wj result is checked; the Module1.agv result is
        /// wrapped with bConst false whatever it is.
        /// </summary>
        public static unsafe vtkConvexPointSet SafeDownCast(vtkObject o)
        {
              global::vtkObject* tempThis0 = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkConvexPointSet* temp0 = Module1.agv((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkConvexPointSet cppReturn = new vtkConvexPointSet(intPtr0, false);
              return cppReturn;
        }

        #endregion
        #region ConstructorDestructor

        /// <summary>
        /// Creation and storing of the native pointer happen inside try. If either throws, ok is
        /// still false and base.Dispose(true) runs before the exception propagates.
        /// </summary>
        public unsafe vtkConvexPointSet() : base (false)
        {
          bool ok = false;
          try { 
              IntPtr intPtr = new IntPtr((void*)Module1.agx());
              base.SetNativePointer(intPtr);
              ok = true;
          }finally{ 
              if(!ok) {
                 base.Dispose(true);
              }
          }
        }

        public vtkConvexPointSet(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer instead of creating one; NewInstance and SafeDownCast
        /// build their results through it.
        /// </summary>
        public vtkConvexPointSet(IntPtr native, bool bConst) : base (native, bConst)
        {
        }

        private void ReleaseReferences()
        {
        }
        /// <summary>
        /// On both paths the disposing flag goes unchanged to base.Dispose, and the finally block
        /// makes the disposing call run after the try block.
        /// </summary>
        protected override void Dispose (bool disposing)
        {
            if (disposing) {
                try {
                } finally {
                    base.Dispose (true);
                }
            } else {
                base.Dispose (false);
            }
        }
        #endregion
    }
}
