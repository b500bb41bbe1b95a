/*
 * Lets managed code drive a native contouring filter through the native pointer kept in
 * m_instance. Each public instance method first downcasts that pointer with this type's Module1
 * SafeDownCast. It throws ApplicationException when the cast yields zero, and otherwise forwards
 * its arguments unchanged to the matching Module1 function. Contour values, their count and the
 * point locator are therefore held by the native object, not by managed fields. The default
 * constructor creates the native object; the two other constructors either skip creation or adopt
 * an existing pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkMarchingContourFilter : vtkPolyDataAlgorithm 
    {
        /// <summary>
        /// Returns a managed copy of the native class name. PtrToStringAnsi reads the native
        /// characters up to the terminating zero, and the native buffer is not freed here.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                sbyte* s = Module1.vtkMarchingContourFilter_GetClassName(ptr);
                cls = (IntPtr)s;
                return Marshal.PtrToStringAnsi(cls);
            }
        }

        
        /// <summary>
        /// Asks the native object for a fresh object of the same native type. The returned pointer
        /// is wrapped with bConst false, the same flag that SafeDownCast uses.
        /// </summary>
        public new vtkMarchingContourFilter NewInstance()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMarchingContourFilter* sptr = Module1.vtkMarchingContourFilter_NewInstance(ptr);
                cls = (IntPtr)sptr;
                return new vtkMarchingContourFilter( cls, false );
            }
        }

        
        /// <summary>
        /// Retypes an already wrapped object as this class without creating a native object, so the
        /// result shares the native pointer of o. A null o fails with NullReferenceException at
        /// GetNativePointer before any native call is made.
        /// </summary>
        public new static vtkMarchingContourFilter SafeDownCast(vtkObject o)
        {
            IntPtr cls;
            unsafe {
                // This cast must yield a non-zero pointer, or ApplicationException is raised
                // before any wrapper is built.
                global::vtkObject* optr = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)(o.GetNativePointer()).ToPointer());
                if ((IntPtr) optr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)((IntPtr)(optr)).ToPointer());
                cls = (IntPtr)ptr;
                return new vtkMarchingContourFilter( cls, false );
            }
        }

        
        /// <summary>
        /// Index i and the value reach the native object with no bounds check on this side, so the
        /// valid range of i is whatever the native filter accepts.
        /// </summary>
        public void SetValue(int i, double value)
        {
            unsafe {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingContourFilter_SetValue(ptr, @i, value);
            }
        }

        
        /// <summary>
        /// Counterpart of SetValue: the same index is forwarded, and the native double is returned
        /// as it comes back.
        /// </summary>
        public double GetValue(int i)
        {
            unsafe {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                return Module1.vtkMarchingContourFilter_GetValue(ptr, @i);
            }
        }

        
        public void SetNumberOfContours(int number)
        {
            unsafe {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingContourFilter_SetNumberOfContours(ptr, @number);
            }
        }

        
        public int GetNumberOfContours()
        {
            unsafe {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                return Module1.vtkMarchingContourFilter_GetNumberOfContours(ptr);
            }
        }

        
        /// <summary>
        /// Forwards the count and the two range ends unchanged; neither the order of the ends nor
        /// the sign of the count is checked here.
        /// </summary>
        public void GenerateValues(int numContours, double rangeStart, double rangeEnd)
        {
            unsafe {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingContourFilter_GenerateValues(ptr, @numContours, rangeStart, rangeEnd);
            }
        }

        
        /// <summary>
        /// Both pointers are downcast before the call, the locator first. A locator whose native
        /// object fails the point-locator cast raises ApplicationException before the filter is
        /// touched. A null locator fails at GetNativePointer with NullReferenceException.
        /// </summary>
        public void SetLocator(vtkPointLocator locator)
        {
            unsafe {
                global::vtkPointLocator* optr = Module1.vtkPointLocator_SafeDownCast((global::vtkObjectBase*)(locator.GetNativePointer()).ToPointer());
                if ((IntPtr) optr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingContourFilter_SetLocator(ptr, optr);
            }
        }

        
        public void CreateDefaultLocator()
        {
            unsafe {
                global::vtkMarchingContourFilter* ptr = Module1.vtkMarchingContourFilter_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingContourFilter_CreateDefaultLocator(ptr);
            }
        }

        
        /// <summary>
        /// Passes false to the base constructor, then creates the native filter through Module1 and
        /// hands its pointer to SetNativePointer.
        /// </summary>
        public vtkMarchingContourFilter() : base(false) {
            bool created = false;
            try {
                unsafe {
                    IntPtr intptr_tmp = new IntPtr(Module1.vtkMarchingContourFilter_New() );
                    SetNativePointer(intptr_tmp);
                }
                created = true;
            }
            finally {
                // The created flag turns true only after SetNativePointer returns. If either step
                // throws, base.Dispose(true) releases the half-built wrapper while the exception
                // still reaches the caller.
                if (!created) base.Dispose(true);
            }

        }

        /// <summary>
        /// Forwards the flag to the base constructor and creates no native object.
        /// </summary>
        public vtkMarchingContourFilter(bool donothing) : base(donothing) { }

        /// <summary>
        /// Adopts an existing native pointer instead of creating one. NewInstance and SafeDownCast
        /// build their results through this constructor.
        /// </summary>
        public vtkMarchingContourFilter(System.IntPtr native, bool bConst) : base(native, bConst) { }

        void DesignerInitialize()
        {
        }

        #region Dispose Pattern Implementation
        /// <summary>
        /// Holds no resources of its own, so both paths only forward to the base class with the
        /// same disposing flag.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // The empty try puts the base call in a finally block, so a thread abort on the
                // .NET Framework cannot cut it off midway.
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
