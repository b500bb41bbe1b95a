/*
 * Wraps a native 2D cursor source so managed code can set its bounds, its focal point and which
 * parts are shown. Every instance method follows the same sequence: cast m_instance to the cursor
 * type, throw ApplicationException if the cast yields null, then call the matching Module1
 * function. Because all settings sit in the native object, a call's effect shows up in whatever
 * native output the base algorithm produces afterwards. The constructors either create a native
 * cursor or adopt an existing pointer, and Dispose forwards to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkCursor2D : vtkPolyDataAlgorithm
    {
        /// <summary>
        /// Reports the native object's runtime class name as a managed string, copied from the
        /// native buffer by PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkCursor2D *native_retVal;
            IntPtr native_offset;
            sbyte *native_name;
            IntPtr selfRef = m_instance;
            native_retVal = Module1.vtkCursor2DDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_name = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *)native_retVal);
            native_offset = new IntPtr((void *)native_name);
            return Marshal.PtrToStringAnsi(native_offset);
        }
        
        /// <summary>
        /// Creates another native object of the same runtime type through this one and wraps the
        /// new pointer with bConst false.
        /// </summary>
        public unsafe vtkCursor2D NewInstance()
        {
            global::vtkCursor2D *native_retVal;
            IntPtr native_offset;
            global::vtkCursor2D *native_o;
            IntPtr selfRef = m_instance;
            native_retVal = Module1.vtkCursor2DDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_o = Module1.vtkCursor2D_NewInstance(native_retVal);
            native_offset = new IntPtr((void *)native_o);
            return new vtkCursor2D(native_offset, false);
        }
        
        /// <summary>
        /// Applies two casts in turn: to the generic object type, which throws on failure, and then
        /// to the cursor type, whose result is wrapped. A null o fails at GetNativePointer before
        /// either cast.
        /// </summary>
        public static unsafe vtkCursor2D SafeDownCast(vtkObject o)
        {
            global::vtkObject *native_from;
            IntPtr native_offset;
            global::vtkCursor2D *native_retVal;
            IntPtr selfRef = o.GetNativePointer();
            native_from = Module1._DowncastToObject((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_from == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkCursor2DDownCast((global::vtkObjectBase *)native_from);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkCursor2D(native_offset, false);
        }
        
        /// <summary>
        /// Sets the region the cursor is drawn in, as min/max pairs for x, y and z. For example,
        /// (-1, 1, -1, 1, 0, 0) is a 2 by 2 square at z = 0.
        /// </summary>
        public unsafe void SetModelBounds(double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
        {
            global::vtkCursor2D *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkCursor2DDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCursor2D_SetModelBounds(native_this, xmin, xmax, ymin, ymax, zmin, zmax);
        }
        
        /// <summary>
        /// Places the cursor's focal point at (x, y, z). The three coordinates are passed
        /// separately rather than as an array.
        /// </summary>
        public unsafe void SetFocalPoint(double x, double y, double z)
        {
            global::vtkCursor2D *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkCursor2DDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCursor2D_SetFocalPoint(native_this, x, y, z);
        }
        
        /// <summary>
        /// Asks the native cursor to switch on all of its parts at once.
        /// </summary>
        public unsafe void AllOn()
        {
            global::vtkCursor2D *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkCursor2DDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCursor2D_AllOn(native_this);
        }
        
        /// <summary>
        /// The counterpart of AllOn: asks the native cursor to switch all of its parts off in one
        /// call.
        /// </summary>
        public unsafe void AllOff()
        {
            global::vtkCursor2D *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkCursor2DDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCursor2D_AllOff(native_this);
        }
        
        /// <summary>
        /// Runs the base constructor with false, then creates the native cursor and registers it
        /// with SetNativePointer.
        /// </summary>
        public unsafe vtkCursor2D() : 
                base(false)
        {
            bool succeeded = false;
            try
            {
                IntPtr native_obj;
                native_obj = new IntPtr((void *)Module1.vtkCursor2D_new());
                SetNativePointer(native_obj);
                succeeded = true;
            }
            finally
            {
                // If the native creation or registration threw, succeeded was never set. The base
                // is disposed here so that the failed wrapper does not stay live.
                if ((succeeded == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing to the base constructor without creating a native cursor. The bool is
        /// marshalled as a single byte.
        /// </summary>
        public vtkCursor2D([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a native pointer that already exists. NewInstance and SafeDownCast construct their
        /// results this way.
        /// </summary>
        public vtkCursor2D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// Has no state of its own to clean up, so both branches forward the disposing flag to the
        /// base class. The finally block guarantees that the base call is made.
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
