/*
 * Exposes a native vtkContourGrid object to managed code, and every method forwards its work to a
 * Module1 entry point. Each instance method takes the same path: it reads the native pointer in
 * m_instance, casts it to the contour type, and throws ApplicationException if that cast gives
 * null. Only then does it call the native function with the arguments converted. The class has no
 * fields of its own, so contour values written by SetValue, SetNumberOfContours or GenerateValues
 * live in the native object, and the getters read back whatever the last native call left there.
 * Construction either creates a new native object or adopts an existing pointer, and disposal is
 * passed on to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkContourGrid : vtkPolyDataAlgorithm
    {
        /// <summary>
        /// Asks the native object for its runtime class name and copies it into a managed string.
        /// The cast check comes first, so a pointer of another native type throws instead of being
        /// queried.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkContourGrid *native_retVal;
            IntPtr native_offset;
            sbyte *native_name;
            IntPtr selfRef = m_instance;
            native_retVal = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_name = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *)native_retVal);
            native_offset = new IntPtr((void *)native_name);
            // PtrToStringAnsi copies the characters into a new managed string, so the result does
            // not depend on the native buffer once this returns.
            return Marshal.PtrToStringAnsi(native_offset);
        }
        
        /// <summary>
        /// Creates a new native object of the same runtime type through this object, then wraps the
        /// returned pointer in a new managed wrapper with bConst false.
        /// </summary>
        public unsafe vtkContourGrid NewInstance()
        {
            global::vtkContourGrid *native_retVal;
            IntPtr native_offset;
            global::vtkContourGrid *native_o;
            IntPtr selfRef = m_instance;
            native_retVal = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_o = Module1.vtkContourGrid_NewInstance(native_retVal);
            native_offset = new IntPtr((void *)native_o);
            return new vtkContourGrid(native_offset, false);
        }
        
        /// <summary>
        /// Casts o's pointer to the generic native object type first and throws if that fails. Only
        /// then does it apply the contour-type cast and wrap the result.
        /// </summary>
        public static unsafe vtkContourGrid SafeDownCast(vtkObject o)
        {
            global::vtkObject *native_from;
            IntPtr native_offset;
            global::vtkContourGrid *native_retVal;
            // A null o throws NullReferenceException here, before any native call is made.
            IntPtr selfRef = o.GetNativePointer();
            native_from = Module1._DowncastToObject((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_from == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkContourGridDownCast((global::vtkObjectBase *)native_from);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkContourGrid(native_offset, false);
        }
        
        /// <summary>
        /// Stores value as contour number i in the native object. No check on the range of i is
        /// made on the managed side.
        /// </summary>
        public unsafe void SetValue(int i, double value)
        {
            global::vtkContourGrid *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkContourGrid_SetValue(native_this, i, value);
        }
        
        /// <summary>
        /// Reads contour value i back from the native object. As in SetValue, i is passed through
        /// unchecked.
        /// </summary>
        public unsafe double GetValue(int i)
        {
            global::vtkContourGrid *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkContourGrid_GetValue(native_this, i);
        }
        
        public unsafe void SetNumberOfContours(int number)
        {
            global::vtkContourGrid *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkContourGrid_SetNumberOfContours(native_this, number);
        }
        
        public unsafe int GetNumberOfContours()
        {
            global::vtkContourGrid *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkContourGrid_GetNumberOfContours(native_this);
        }
        
        /// <summary>
        /// Fills the native contour list with numContours values between rangeStart and rangeEnd.
        /// VTK spaces them evenly with both ends included, so (5, 0.0, 1.0) gives 0, 0.25, 0.5,
        /// 0.75 and 1.0.
        /// </summary>
        public unsafe void GenerateValues(int numContours, double rangeStart, double rangeEnd)
        {
            global::vtkContourGrid *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkContourGrid_GenerateValues(native_this, numContours, rangeStart, rangeEnd);
        }
        
        /// <summary>
        /// The locator is cast and checked before this object's own pointer. A locator of the wrong
        /// native type therefore throws before the self cast is tried, and a null locator fails at
        /// GetNativePointer.
        /// </summary>
        public unsafe void SetLocator(vtkPointLocator locator)
        {
            global::vtkContourGrid *native_this;
            global::vtkPointLocator *native_locator;
            IntPtr locatorRef = locator.GetNativePointer();
            native_locator = Module1.vtkPointLocatorDownCast((global::vtkObjectBase *)locatorRef.ToPointer());
            if (native_locator == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkContourGrid_SetLocator(native_this, native_locator);
        }
        
        public unsafe void CreateDefaultLocator()
        {
            global::vtkContourGrid *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkContourGridDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkContourGrid_CreateDefaultLocator(native_this);
        }
        
        /// <summary>
        /// Calls the base constructor with false, then creates the native object and registers its
        /// pointer through SetNativePointer.
        /// </summary>
        public unsafe vtkContourGrid() : 
                base(false)
        {
            bool succeeded = false;
            try
            {
                IntPtr native_obj;
                native_obj = new IntPtr((void *)Module1.vtkContourGrid_new());
                SetNativePointer(native_obj);
                succeeded = true;
            }
            finally
            {
                // If creating or registering the native object threw, succeeded is still false.
                // base.Dispose(true) then runs before the exception leaves the constructor.
                if ((succeeded == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base constructor and creates no native object. The U1
        /// attribute marshals the bool as a single byte.
        /// </summary>
        public vtkContourGrid([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Adopts an existing native pointer instead of creating one. NewInstance and SafeDownCast
        /// build their results through this overload.
        /// </summary>
        public vtkContourGrid(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// No resources are held at this level, so both branches pass the disposing flag to the
        /// base class. The finally block makes base.Dispose(true) run whatever the try block does.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
