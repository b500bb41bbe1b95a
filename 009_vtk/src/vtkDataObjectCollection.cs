/*
 * Exposes a native collection of data objects through a managed class. Items are added with
 * AddItem and read back by position or in sequence. Every wrapped call converts m_instance through
 * Module1.aib and throws ApplicationException on zero before forwarding to a Module1 entry point.
 * Items going in are converted through Module1.xu and checked. Items coming out are wrapped in new
 * vtkDataObject instances with bConst false, so each read creates a separate managed wrapper even
 * for the same native item. The parameterless constructor creates the native collection.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

    public class vtkDataObjectCollection : vtkCollection
    {

        #region Methods



        /// <summary>
        ///  Return the class name as a string. 
        /// </summary>
        public unsafe string GetClassName()
        {
              // The cast to vtkObjectBase* lets Module1.aib accept the untyped m_instance; a zero
              // result throws before the class name is read.
              global::vtkDataObjectCollection* tempThis0 = Module1.aib((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              sbyte * temp0 = Module1.vo((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              
              // The name is copied into a managed string; a zero pointer gives null rather than an
              // empty string.
              return Marshal.PtrToStringAnsi(intPtr0);
        }


        public unsafe vtkDataObjectCollection NewInstance()
        {
              global::vtkDataObjectCollection* tempThis0 = Module1.aib((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObjectCollection* temp0 = Module1.aic(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObjectCollection cppReturn = new vtkDataObjectCollection(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// o must not be null. The Module1.wj result throws on zero; the Module1.aib result is
        /// wrapped as it is.
        /// </summary>
        public static unsafe vtkDataObjectCollection SafeDownCast(vtkObject o)
        {
              global::vtkObject* tempThis0 = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObjectCollection* temp0 = Module1.aib((global::vtkObjectBase*)tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObjectCollection cppReturn = new vtkDataObjectCollection(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// ds must not be null, and its converted pointer must be nonzero, or ApplicationException
        /// is thrown and Module1.aid is never called, so the collection is left unchanged.
        /// </summary>
        public unsafe void AddItem( vtkDataObject ds)
        {
              global::vtkDataObjectCollection* tempThis0 = Module1.aib((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.xu((global::vtkObjectBase*)ds.GetNativePointer().ToPointer());
              if ((IntPtr)temp0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              Module1.aid(tempThis0, temp0);
         }

        /// <summary>
        /// Takes no index; whatever Module1.aie returns is wrapped in a new vtkDataObject, so two
        /// calls never share a managed wrapper.
        /// </summary>
        public unsafe vtkDataObject GetNextItem()
        {
              global::vtkDataObjectCollection* tempThis0 = Module1.aib((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.aie(tempThis0);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObject cppReturn = new vtkDataObject(intPtr0, false);
              return cppReturn;
        }

        /// <summary>
        /// i is passed to Module1.aif unchanged, with no bounds check on the managed side.
        /// </summary>
        public unsafe vtkDataObject GetItem( int i)
        {
              global::vtkDataObjectCollection* tempThis0 = Module1.aib((global::vtkObjectBase*)this.m_instance.ToPointer());
              if ((IntPtr)tempThis0 == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
              global::vtkDataObject* temp0 = Module1.aif(tempThis0, i);
              IntPtr intPtr0 = new IntPtr((void*)temp0);
              vtkDataObject cppReturn = new vtkDataObject(intPtr0, false);
              return cppReturn;
        }

        #endregion
        #region ConstructorDestructor

        /// <summary>
        /// ok becomes true only after SetNativePointer returns; an exception before that makes the
        /// finally block call base.Dispose(true) before the exception propagates.
        /// </summary>
        public unsafe vtkDataObjectCollection() : base (false)
        {
          bool ok = false;
          try { 
              IntPtr intPtr = new IntPtr((void*)Module1.aig());
              base.SetNativePointer(intPtr);
              ok = true;
          }finally{ 
              if(!ok) {
                 base.Dispose(true);
              }
          }
        }

        public vtkDataObjectCollection(bool donothing) : base (donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast use it with bConst false.
        /// </summary>
        public vtkDataObjectCollection(IntPtr native, bool bConst) : base (native, bConst)
        {
        }

        private void ReleaseReferences()
        {
        }
        /// <summary>
        /// Both paths pass the disposing flag unchanged to base.Dispose; the collection adds no
        /// cleanup of its own.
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
