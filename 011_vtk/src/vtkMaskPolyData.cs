/*
 * Wraps a native poly data filter object stored in m_instance, offering only type queries and
 * creation of the native object. Its instance methods downcast m_instance through Module1, raise
 * ApplicationException when that yields zero, and then forward the call. Any further configuration
 * relies on members inherited from the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkMaskPolyData : vtkPolyDataAlgorithm 
    {
        /// <summary>
        /// Copies the class name reported by the native object into a managed string, stopping at
        /// the terminating zero; the native characters are not freed.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMaskPolyData* ptr = Module1.vtkMaskPolyData_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                sbyte* s = Module1.vtkMaskPolyData_GetClassName(ptr);
                cls = (IntPtr)s;
                return Marshal.PtrToStringAnsi(cls);
            }
        }

        
        /// <summary>
        /// Wraps the result of the native NewInstance call, a separate object of the same type,
        /// with bConst false.
        /// </summary>
        public new vtkMaskPolyData NewInstance()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMaskPolyData* ptr = Module1.vtkMaskPolyData_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMaskPolyData* sptr = Module1.vtkMaskPolyData_NewInstance(ptr);
                cls = (IntPtr)sptr;
                return new vtkMaskPolyData( cls, false );
            }
        }

        
        /// <summary>
        /// Returns a wrapper of this type around the same native pointer as o, with no new native
        /// object. A null argument fails with NullReferenceException at GetNativePointer.
        /// </summary>
        public new static vtkMaskPolyData SafeDownCast(vtkObject o)
        {
            IntPtr cls;
            unsafe {
                global::vtkObject* optr = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)(o.GetNativePointer()).ToPointer());
                if ((IntPtr) optr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMaskPolyData* ptr = Module1.vtkMaskPolyData_SafeDownCast((global::vtkObjectBase*)((IntPtr)(optr)).ToPointer());
                cls = (IntPtr)ptr;
                return new vtkMaskPolyData( cls, false );
            }
        }

        
        /// <summary>
        /// Allocates the native object and passes its pointer to SetNativePointer. The created flag
        /// makes the finally block call base.Dispose(true) only when one of those steps has thrown.
        /// </summary>
        public vtkMaskPolyData() : base(false) {
            bool created = false;
            try {
                unsafe {
                    IntPtr intptr_tmp = new IntPtr(Module1.vtkMaskPolyData_New() );
                    SetNativePointer(intptr_tmp);
                }
                created = true;
            }
            finally {
                if (!created) base.Dispose(true);
            }

        }

        public vtkMaskPolyData(bool donothing) : base(donothing) { }

        public vtkMaskPolyData(System.IntPtr native, bool bConst) : base(native, bConst) { }

        void DesignerInitialize()
        {
        }

        #region Dispose Pattern Implementation
        /// <summary>
        /// Passes the disposing flag to the base class. The disposing branch runs the call inside
        /// finally so a thread abort on the .NET Framework cannot interrupt it.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try {} 
                finally{
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
        #endregion ~Dispose Pattern Implementation
    }
}
