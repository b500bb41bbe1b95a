/*
 * Exposes a native cylinder object through a managed class. Each wrapped call turns m_instance
 * into a typed pointer through Module1.ahq, throws ApplicationException if that gives zero, then
 * forwards to a Module1 entry point. Returned pointers are wrapped in new managed objects.
 * SafeDownCast is the one method here that can return null. The parameterless constructor creates
 * the native object.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

    public class vtkCylinder : vtkImplicitFunction
    {

        #region Methods



        /// <summary>
        ///  Return the class name as a string. 
        /// </summary>
        public unsafe string GetClassName()
        {
              // Module1.ahq takes a vtkObjectBase*, so the untyped m_instance is cast to it. A
              // zero result throws before vo is reached.
              global::vtkCylinder* tempThis0 = Module1.ahq((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              sbyte * temp0 = Module1.vo((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              
              return Marshal.PtrToStringAnsi(intPtr0);
        }


        public unsafe vtkCylinder NewInstance()
        {
              global::vtkCylinder* tempThis0 = Module1.ahq((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCylinder* temp0 = Module1.ahr(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkCylinder cppReturn = new vtkCylinder(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// Returns null if the object is not a cylinder; otherwise a wrapper around the native
        /// cylinder is returned.
        /// </summary>
        public static unsafe vtkCylinder SafeDownCast(vtkObject o)
        {
              // o must not be null, since GetNativePointer is called on it directly. A zero result
              // from Module1.wj still throws rather than returning null.
              global::vtkObject* tempThis0 = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCylinder* temp0 = Module1.ahq((global::vtkObjectBase*)tempThis0);
              // This second check returns null instead of throwing, so a caller can get null back
              // for a valid object and must test the result before using it.
              if ((IntPtr)temp0 == IntPtr.Zero) { return null; }
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkCylinder cppReturn = new vtkCylinder(intPtr0, false);
              return cppReturn;
        }

        public unsafe double EvaluateFunction( double x, double y, double z)
        {
              global::vtkCylinder* tempThis0 = Module1.ahq((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              // The coordinates are passed unchanged to Module1.ahs, and its double is returned as
              // is.
              return Module1.ahs(tempThis0, x, y, z);
         }

        #endregion
        #region ConstructorDestructor

        /// <summary>
        /// ok turns true only after SetNativePointer returns. Any exception thrown first leaves it
        /// false, so the finally block disposes the base before the exception propagates.
        /// </summary>
        public unsafe vtkCylinder() : base (false)
        {
          bool ok = false;
          try { 
              IntPtr intPtr = new IntPtr((void*)Module1.aht());
              base.SetNativePointer(intPtr);
              ok = true;
          }finally{ 
              if(!ok) {
                 base.Dispose(true);
              }
          }
        }

        public vtkCylinder(bool donothing) : base (donothing)
        {
        }

        public vtkCylinder(IntPtr native, bool bConst) : base (native, bConst)
        {
        }

        private void ReleaseReferences()
        {
        }
        /// <summary>
        /// Both paths pass the disposing flag through to base.Dispose; the disposing path runs it
        /// in a finally block after an empty try.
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
