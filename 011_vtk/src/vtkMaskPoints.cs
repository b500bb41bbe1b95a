/*
 * Gives managed code a handle on a native point filter object held in m_instance; its only members
 * here are type queries and object creation. The instance methods downcast m_instance, throw
 * ApplicationException on zero, and call Module1. Filter settings, if any, go through the
 * inherited members.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkMaskPoints : vtkPolyDataAlgorithm 
    {
        /// <summary>
        /// Returns a managed copy of the native class name, read up to its terminating zero; the
        /// native buffer stays untouched.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMaskPoints* ptr = Module1.vtkMaskPoints_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                sbyte* s = Module1.vtkMaskPoints_GetClassName(ptr);
                cls = (IntPtr)s;
                return Marshal.PtrToStringAnsi(cls);
            }
        }

        
        /// <summary>
        /// Wraps a new native object of the same type as this one, using the pointer-adopting
        /// constructor with bConst false.
        /// </summary>
        public new vtkMaskPoints NewInstance()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMaskPoints* ptr = Module1.vtkMaskPoints_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMaskPoints* sptr = Module1.vtkMaskPoints_NewInstance(ptr);
                cls = (IntPtr)sptr;
                return new vtkMaskPoints( cls, false );
            }
        }

        
        /// <summary>
        /// Reuses the native pointer of o under this class's type without creating anything; a null
        /// o throws NullReferenceException at GetNativePointer.
        /// </summary>
        public new static vtkMaskPoints SafeDownCast(vtkObject o)
        {
            IntPtr cls;
            unsafe {
                global::vtkObject* optr = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)(o.GetNativePointer()).ToPointer());
                if ((IntPtr) optr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMaskPoints* ptr = Module1.vtkMaskPoints_SafeDownCast((global::vtkObjectBase*)((IntPtr)(optr)).ToPointer());
                cls = (IntPtr)ptr;
                return new vtkMaskPoints( cls, false );
            }
        }

        
        /// <summary>
        /// Creates the native object and stores its pointer. If creation or storage throws, created
        /// stays false and base.Dispose(true) runs before the exception leaves the constructor.
        /// </summary>
        public vtkMaskPoints() : base(false) {
            bool created = false;
            try {
                unsafe {
                    IntPtr intptr_tmp = new IntPtr(Module1.vtkMaskPoints_New() );
                    SetNativePointer(intptr_tmp);
                }
                created = true;
            }
            finally {
                if (!created) base.Dispose(true);
            }

        }

        public vtkMaskPoints(bool donothing) : base(donothing) { }

        public vtkMaskPoints(System.IntPtr native, bool bConst) : base(native, bConst) { }

        void DesignerInitialize()
        {
        }

        #region Dispose Pattern Implementation
        /// <summary>
        /// Forwards the disposing flag unchanged. When disposing, the call sits in a finally block
        /// so a thread abort on the .NET Framework cannot cut it short.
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
