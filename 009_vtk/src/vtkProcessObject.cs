/*
 * Exposes a native process object through a managed class, with calls that count, squeeze and
 * remove its inputs. Every wrapped call converts m_instance through Module1.bty and throws
 * ApplicationException on zero before forwarding to a Module1 entry point. The parameterless
 * constructor creates the native object with Module1.wc. Dispose calls ReleaseReferences before
 * handing off to the base.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

    public class vtkProcessObject : vtkAlgorithm
    {

        #region Methods



        /// <summary>
        ///  Return the class name as a string. 
        /// </summary>
        public unsafe string GetClassName()
        {
              // The cast to vtkObjectBase* is the form Module1.bty takes; a zero result throws
              // before the class name is read.
              global::vtkProcessObject* tempThis0 = Module1.bty((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              sbyte * temp0 = Module1.vo((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              
              return Marshal.PtrToStringAnsi(intPtr0);
        }


        public unsafe vtkProcessObject NewInstance()
        {
              global::vtkProcessObject* tempThis0 = Module1.bty((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkProcessObject* temp0 = Module1.btz(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkProcessObject cppReturn = new vtkProcessObject(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// The int from Module1.bua is returned as is, with no managed-side adjustment.
        /// </summary>
        public unsafe int GetNumberOfInputs()
        {
              global::vtkProcessObject* tempThis0 = Module1.bty((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              return Module1.bua(tempThis0);
        }

        /// <summary>
        /// Forwards to Module1.bub with no arguments and returns nothing; only the instance check
        /// runs on the managed side.
        /// </summary>
        public unsafe void SqueezeInputArray()
        {
              global::vtkProcessObject* tempThis0 = Module1.bty((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.bub(tempThis0);
         }

        /// <summary>
        /// Only the instance pointer is checked before Module1.buc is called; no managed state
        /// changes here.
        /// </summary>
        public unsafe void RemoveAllInputs()
        {
              global::vtkProcessObject* tempThis0 = Module1.bty((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.buc(tempThis0);
         }

        #endregion
        #region ConstructorDestructor

        /// <summary>
        /// If Module1.wc or SetNativePointer throws, ok stays false and the finally block calls
        /// base.Dispose(true) before the exception propagates.
        /// </summary>
        public unsafe vtkProcessObject() : base (false)
        {
          bool ok = false;
          try { 
              IntPtr intPtr = new IntPtr((void*)Module1.wc());
              base.SetNativePointer(intPtr);
              ok = true;
          }finally{ 
              if(!ok) {
                 base.Dispose(true);
              }
          }
        }

        public vtkProcessObject(bool donothing) : base (donothing)
        {
        }

        public vtkProcessObject(IntPtr native, bool bConst) : base (native, bConst)
        {
        }

        private void ReleaseReferences()
        {
        }
        /// <summary>
        /// On the disposing path ReleaseReferences runs first, and the finally block makes
        /// base.Dispose(true) run even if it throws; the finalizer path skips it and calls
        /// base.Dispose(false).
        /// </summary>
        protected override void Dispose (bool disposing)
        {
            if (disposing) {
                try {
                    // Runs only when disposing is true, so it never runs from the finalizer path.
                    this.ReleaseReferences();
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
