/*
 * Exposes a native contouring filter for image data to managed code, working through the pointer
 * stored in m_instance. Every public instance method downcasts that pointer with this type's
 * Module1 SafeDownCast. It raises ApplicationException when the result is zero, and otherwise
 * passes its arguments as they are to the corresponding Module1 function. The image range, contour
 * values and locator are therefore kept only in the native object. A wrapper built with the
 * default constructor owns a freshly created native filter, while the IntPtr constructor wraps one
 * that already exists.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkMarchingSquares : vtkPolyDataAlgorithm 
    {
        /// <summary>
        /// Copies the native class name into a managed string with PtrToStringAnsi, reading up to
        /// the terminating zero; the native characters are left in place.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                sbyte* s = Module1.vtkMarchingSquares_GetClassName(ptr);
                cls = (IntPtr)s;
                return Marshal.PtrToStringAnsi(cls);
            }
        }

        
        /// <summary>
        /// Creates another native object of the same type as this one and wraps it. Like
        /// SafeDownCast, it uses the constructor that adopts a pointer, with bConst false.
        /// </summary>
        public new vtkMarchingSquares NewInstance()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMarchingSquares* sptr = Module1.vtkMarchingSquares_NewInstance(ptr);
                cls = (IntPtr)sptr;
                return new vtkMarchingSquares( cls, false );
            }
        }

        
        /// <summary>
        /// Gives an existing wrapper this class's type without allocating a native filter, and the
        /// new wrapper points at the same native object as o. Passing null throws
        /// NullReferenceException from GetNativePointer.
        /// </summary>
        public new static vtkMarchingSquares SafeDownCast(vtkObject o)
        {
            IntPtr cls;
            unsafe {
                // Only a zero result from this generic object cast makes the method throw
                // ApplicationException.
                global::vtkObject* optr = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)(o.GetNativePointer()).ToPointer());
                if ((IntPtr) optr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)((IntPtr)(optr)).ToPointer());
                cls = (IntPtr)ptr;
                return new vtkMarchingSquares( cls, false );
            }
        }

        
        /// <summary>
        /// The six bounds go to the native call in the order i min, i max, j min, j max, k min, k
        /// max. For example, SetImageRange(0, 9, 0, 9, 3, 3) sends those six numbers unchanged. No
        /// check of min against max or of range is made on this side.
        /// </summary>
        public void SetImageRange(int imin, int imax, int jmin, int jmax, int kmin, int kmax)
        {
            unsafe {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingSquares_SetImageRange(ptr, imin, imax, jmin, jmax, kmin, kmax);
            }
        }

        
        /// <summary>
        /// Stores nothing in the wrapper. Index i and value go straight to the native filter
        /// without any bounds test here.
        /// </summary>
        public void SetValue(int i, double value)
        {
            unsafe {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingSquares_SetValue(ptr, @i, value);
            }
        }

        
        /// <summary>
        /// Returns the native double for index i exactly as the native call gives it; the index is
        /// not checked here.
        /// </summary>
        public double GetValue(int i)
        {
            unsafe {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                return Module1.vtkMarchingSquares_GetValue(ptr, @i);
            }
        }

        
        public void SetNumberOfContours(int number)
        {
            unsafe {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingSquares_SetNumberOfContours(ptr, @number);
            }
        }

        
        public int GetNumberOfContours()
        {
            unsafe {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                return Module1.vtkMarchingSquares_GetNumberOfContours(ptr);
            }
        }

        
        /// <summary>
        /// The count and both range ends are forwarded without validation, so a reversed range or a
        /// count of zero is passed on as given.
        /// </summary>
        public void GenerateValues(int numContours, double rangeStart, double rangeEnd)
        {
            unsafe {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingSquares_GenerateValues(ptr, @numContours, rangeStart, rangeEnd);
            }
        }

        
        /// <summary>
        /// The locator is downcast first and the filter second, and either cast yielding zero
        /// throws before SetLocator runs. A null locator throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public void SetLocator(vtkPointLocator locator)
        {
            unsafe {
                global::vtkPointLocator* optr = Module1.vtkPointLocator_SafeDownCast((global::vtkObjectBase*)(locator.GetNativePointer()).ToPointer());
                if ((IntPtr) optr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingSquares_SetLocator(ptr, optr);
            }
        }

        
        public void CreateDefaultLocator()
        {
            unsafe {
                global::vtkMarchingSquares* ptr = Module1.vtkMarchingSquares_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMarchingSquares_CreateDefaultLocator(ptr);
            }
        }

        
        /// <summary>
        /// Calls the base constructor with false, then allocates the native filter through Module1
        /// and records the pointer with SetNativePointer.
        /// </summary>
        public vtkMarchingSquares() : base(false) {
            bool created = false;
            try {
                unsafe {
                    IntPtr intptr_tmp = new IntPtr(Module1.vtkMarchingSquares_New() );
                    SetNativePointer(intptr_tmp);
                }
                created = true;
            }
            finally {
                // The created flag is set only once SetNativePointer has returned. If allocation
                // or SetNativePointer throws, base.Dispose(true) runs before the exception leaves
                // the constructor.
                if (!created) base.Dispose(true);
            }

        }

        /// <summary>
        /// Creates no native object; the flag is only handed to the base constructor.
        /// </summary>
        public vtkMarchingSquares(bool donothing) : base(donothing) { }

        /// <summary>
        /// Wraps a native pointer supplied by the caller. NewInstance and SafeDownCast use this
        /// constructor with bConst false.
        /// </summary>
        public vtkMarchingSquares(System.IntPtr native, bool bConst) : base(native, bConst) { }

        void DesignerInitialize()
        {
        }

        #region Dispose Pattern Implementation
        /// <summary>
        /// Has no fields of its own to release, so each branch just calls the base Dispose with the
        /// same flag.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // With the base call placed in a finally block behind an empty try, a thread abort
                // on the .NET Framework cannot interrupt it partway.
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
