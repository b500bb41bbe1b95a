/*
 * Exposes a native data-object algorithm through a managed class. Inputs are passed in by SetInput
 * and AddInput, and results are read back by GetInput and GetOutput. Every wrapped call first
 * converts m_instance through Module1.ahu and throws ApplicationException on zero. Data-object
 * arguments are converted through Module1.xu and checked the same way before anything is
 * forwarded. Returned native pointers are wrapped in new vtkDataObject instances with bConst
 * false. The parameterless constructor creates the native object, so it, or the IntPtr
 * constructor, must run before any of these calls.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

    public class vtkDataObjectAlgorithm : vtkAlgorithm
    {

        #region Methods



        /// <summary>
        ///  Return the class name as a string. 
        /// </summary>
        public unsafe string GetClassName()
        {
              // The instance pointer is converted again on every call, so each method checks
              // m_instance as it is at that moment.
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              sbyte * temp0 = Module1.vo((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              
              // PtrToStringAnsi copies the characters into a new managed string; a zero pointer
              // gives null.
              return Marshal.PtrToStringAnsi(intPtr0);
        }


        public unsafe vtkDataObjectAlgorithm NewInstance()
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObjectAlgorithm* temp0 = Module1.ahv(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObjectAlgorithm cppReturn = new vtkDataObjectAlgorithm(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// o must not be null. The Module1.wj result throws on zero, while the Module1.ahu result
        /// is wrapped as it is.
        /// </summary>
        public static unsafe vtkDataObjectAlgorithm SafeDownCast(vtkObject o)
        {
              global::vtkObject* tempThis0 = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObjectAlgorithm* temp0 = Module1.ahu((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObjectAlgorithm cppReturn = new vtkDataObjectAlgorithm(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// arg0 goes to Module1.ahx unchanged, with no range check here. The result is wrapped as a
        /// plain vtkDataObject, so more specific types need a further SafeDownCast.
        /// </summary>
        public unsafe vtkDataObject GetOutput( int arg0)
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.ahx(tempThis0, arg0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObject cppReturn = new vtkDataObject(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// Same entry point as the indexed overload, called without an index.
        /// </summary>
        public unsafe vtkDataObject GetOutput()
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.ahx(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObject cppReturn = new vtkDataObject(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// port is forwarded to Module1.ahy unchanged; the returned pointer is placed in a new
        /// vtkDataObject wrapper.
        /// </summary>
        public unsafe vtkDataObject GetInput( int port)
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.ahy(tempThis0, port);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObject cppReturn = new vtkDataObject(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// Uses the same Module1.ahy entry point as the port overload, but without a port argument.
        /// </summary>
        public unsafe vtkDataObject GetInput()
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.ahy(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObject cppReturn = new vtkDataObject(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// arg1 must not be null. Its native pointer is converted through Module1.xu, and a zero
        /// result throws before Module1.ahz is called, so the native object sees no partial update.
        /// </summary>
        public unsafe void SetInput( int arg0, vtkDataObject arg1)
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.xu((global::vtkObjectBase*)arg1.GetNativePointer().ToPointer());
              if ((IntPtr)temp0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.ahz(tempThis0, arg0, temp0);
         }

        /// <summary>
        /// Same checks as the indexed SetInput; only the argument list passed to Module1.ahz
        /// differs.
        /// </summary>
        public unsafe void SetInput( vtkDataObject arg0)
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.xu((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
              if ((IntPtr)temp0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.ahz(tempThis0, temp0);
         }

        /// <summary>
        /// Shares the instance and argument checks with SetInput but forwards to Module1.aia
        /// instead of Module1.ahz. Index arg0 is passed through unchecked.
        /// </summary>
        public unsafe void AddInput( int arg0, vtkDataObject arg1)
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.xu((global::vtkObjectBase*)arg1.GetNativePointer().ToPointer());
              if ((IntPtr)temp0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.aia(tempThis0, arg0, temp0);
         }

        /// <summary>
        /// Same as the indexed AddInput without an index; a null arg0 throws before any native
        /// call.
        /// </summary>
        public unsafe void AddInput( vtkDataObject arg0)
        {
              global::vtkDataObjectAlgorithm* tempThis0 = Module1.ahu((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.xu((global::vtkObjectBase*)arg0.GetNativePointer().ToPointer());
              if ((IntPtr)temp0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.aia(tempThis0, temp0);
         }

        #endregion
        #region ConstructorDestructor

        /// <summary>
        /// If Module1.ahw or SetNativePointer throws, ok stays false and base.Dispose(true) runs in
        /// the finally block before the exception propagates.
        /// </summary>
        public unsafe vtkDataObjectAlgorithm() : base (false)
        {
          bool ok = false;
          try { 
              IntPtr intPtr = new IntPtr((void*)Module1.ahw());
              base.SetNativePointer(intPtr);
              ok = true;
          }finally{ 
              if(!ok) {
                 base.Dispose(true);
              }
          }
        }

        public vtkDataObjectAlgorithm(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer; the getters and NewInstance create their wrappers
        /// through this constructor, including the vtkDataObject ones.
        /// </summary>
        public vtkDataObjectAlgorithm(IntPtr native, bool bConst) : base (native, bConst)
        {
        }

        private void ReleaseReferences()
        {
        }
        /// <summary>
        /// Both branches pass the same disposing flag to base.Dispose, so cleanup is left entirely
        /// to the base.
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
