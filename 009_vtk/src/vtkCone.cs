/*
 * Exposes a native cone object through a managed class. Every wrapped call turns m_instance into a
 * typed pointer through Module1.agr, throws ApplicationException on zero, and forwards to a
 * Module1 entry point. Returned pointers are put in new managed wrappers. The parameterless
 * constructor creates the native object that these calls rely on.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

    public class vtkCone : vtkImplicitFunction
    {

        #region Methods



        /// <summary>
        ///  Return the class name as a string. 
        /// </summary>
        public unsafe string GetClassName()
        {
              // The typed pointer from Module1.agr is computed again on every call rather than
              // cached, so each method checks the current m_instance for itself.
              global::vtkCone* tempThis0 = Module1.agr((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              sbyte * temp0 = Module1.vo((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              
              // A zero pointer gives null here; otherwise the native characters are copied into a
              // new managed string.
              return Marshal.PtrToStringAnsi(intPtr0);
        }


        public unsafe vtkCone NewInstance()
        {
              global::vtkCone* tempThis0 = Module1.agr((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCone* temp0 = Module1.ags(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkCone cppReturn = new vtkCone(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// o must not be null. The Module1.wj result throws on zero, while the Module1.agr result
        /// is wrapped as it is.
        /// </summary>
        public static unsafe vtkCone SafeDownCast(vtkObject o)
        {
              global::vtkObject* tempThis0 = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCone* temp0 = Module1.agr((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkCone cppReturn = new vtkCone(intPtr0, false);
              return cppReturn;
        }

        public unsafe double EvaluateFunction( double x, double y, double z)
        {
              global::vtkCone* tempThis0 = Module1.agr((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              // x, y and z go to Module1.agt unchanged, and its double result is returned directly
              // with no managed-side processing.
              return Module1.agt(tempThis0, x, y, z);
         }

        #endregion
        #region ConstructorDestructor

        public unsafe vtkCone() : base (false)
        {
          bool ok = false;
          try { 
              // If this line or SetNativePointer throws, ok stays false and the finally block
              // disposes the base before the exception leaves the constructor.
              IntPtr intPtr = new IntPtr((void*)Module1.agu());
              base.SetNativePointer(intPtr);
              ok = true;
          }finally{ 
              if(!ok) {
                 base.Dispose(true);
              }
          }
        }

        public vtkCone(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast pass bConst false.
        /// </summary>
        public vtkCone(IntPtr native, bool bConst) : base (native, bConst)
        {
        }

        private void ReleaseReferences()
        {
        }
        /// <summary>
        /// Adds no cleanup of its own: both paths hand the same disposing flag to base.Dispose.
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
