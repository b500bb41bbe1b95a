/*
 * Exposes a native composite-data-set algorithm object through a managed class. Each wrapped call
 * first turns the stored instance pointer m_instance into a typed pointer through Module1.agj, and
 * throws ApplicationException if the result is zero. It then forwards to a Module1 entry point,
 * and any native pointer that comes back is put in a new managed wrapper. Object arguments to
 * SetInput are checked the same way on their own native pointer before anything is forwarded. The
 * parameterless constructor creates the native object, so every call needs m_instance to be set
 * first, either there or through the IntPtr constructor.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

    public class vtkCompositeDataSetAlgorithm : vtkAlgorithm
    {

        #region Methods



        /// <summary>
        ///  Return the class name as a string. 
        /// </summary>
        public unsafe string GetClassName()
        {
              // m_instance is held as an untyped IntPtr, so ToPointer gives a void pointer that is
              // cast to vtkObjectBase*, the common type Module1.agj accepts; the zero check that
              // follows stops the call before a null typed pointer is used.
              global::vtkCompositeDataSetAlgorithm* tempThis0 = Module1.agj((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              sbyte * temp0 = Module1.vo((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              
              // PtrToStringAnsi copies the bytes up to the first null into a new managed string,
              // so the string returned here does not refer to native memory afterwards; a zero
              // pointer gives null instead of a string.
              return Marshal.PtrToStringAnsi(intPtr0);
        }


        public unsafe vtkCompositeDataSetAlgorithm NewInstance()
        {
              global::vtkCompositeDataSetAlgorithm* tempThis0 = Module1.agj((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCompositeDataSetAlgorithm* temp0 = Module1.agk(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              // The result is a new managed wrapper around whatever pointer Module1.agk returned,
              // passed with bConst false, the same flag every returning method in this class uses.
              vtkCompositeDataSetAlgorithm cppReturn = new vtkCompositeDataSetAlgorithm(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// o must not be null, because GetNativePointer is called on it directly. Its pointer goes
        /// through two conversions: the Module1.wj result is checked and throws on zero, and the
        /// Module1.agj result is then wrapped as it is.
        /// </summary>
        public static unsafe vtkCompositeDataSetAlgorithm SafeDownCast(vtkObject o)
        {
              global::vtkObject* tempThis0 = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCompositeDataSetAlgorithm* temp0 = Module1.agj((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkCompositeDataSetAlgorithm cppReturn = new vtkCompositeDataSetAlgorithm(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// Both GetOutput overloads reach Module1.agm; this one passes arg0 through unchanged, with
        /// no range check on the managed side.
        /// </summary>
        public unsafe vtkCompositeDataSet GetOutput( int arg0)
        {
              global::vtkCompositeDataSetAlgorithm* tempThis0 = Module1.agj((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCompositeDataSet* temp0 = Module1.agm(tempThis0, arg0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkCompositeDataSet cppReturn = new vtkCompositeDataSet(intPtr0, false);
              return cppReturn;
        }

        public unsafe vtkCompositeDataSet GetOutput()
        {
              global::vtkCompositeDataSetAlgorithm* tempThis0 = Module1.agj((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkCompositeDataSet* temp0 = Module1.agm(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkCompositeDataSet cppReturn = new vtkCompositeDataSet(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// Both this object and arg1 are checked before Module1.agn runs. arg1 must not be null,
        /// and a zero result from Module1.xu throws, so nothing is forwarded when either check
        /// fails.
        /// </summary>
        public unsafe void SetInput( int arg0, vtkDataObject arg1)
        {
              global::vtkCompositeDataSetAlgorithm* tempThis0 = Module1.agj((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.xu((global::vtkObjectBase*)arg1.GetNativePointer().ToPointer());
              if ((IntPtr)temp0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.agn(tempThis0, arg0, temp0);
         }

        /// <summary>
        /// Same two checks as the indexed overload; only the argument list handed to Module1.agn
        /// differs.
        /// </summary>
        public unsafe void SetInput( vtkDataObject arg0)
        {
              global::vtkCompositeDataSetAlgorithm* tempThis0 = Module1.agj((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.xu((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
              if ((IntPtr)temp0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.agn(tempThis0, temp0);
         }

        #endregion
        #region ConstructorDestructor

        /// <summary>
        /// If Module1.agl or SetNativePointer throws, ok stays false and the finally block calls
        /// base.Dispose(true) before the exception propagates. ok is set only after
        /// SetNativePointer returns, so a wrapper whose pointer was stored is never disposed here.
        /// </summary>
        public unsafe vtkCompositeDataSetAlgorithm() : base (false)
        {
          bool ok = false;
          try { 
              IntPtr intPtr = new IntPtr((void*)Module1.agl());
              base.SetNativePointer(intPtr);
              ok = true;
          }finally{ 
              if(!ok) {
                 base.Dispose(true);
              }
          }
        }

        /// <summary>
        /// No native object is created in this constructor; the flag goes straight to the base, and
        /// m_instance is left as the base sets it.
        /// </summary>
        public vtkCompositeDataSetAlgorithm(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer instead of creating one; NewInstance, SafeDownCast and
        /// GetOutput build their results through this constructor.
        /// </summary>
        public vtkCompositeDataSetAlgorithm(IntPtr native, bool bConst) : base (native, bConst)
        {
        }

        private void ReleaseReferences()
        {
        }
        /// <summary>
        /// Each branch ends in base.Dispose with the same flag it received; on the disposing path
        /// the finally block makes base.Dispose(true) run whatever the try block does.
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
