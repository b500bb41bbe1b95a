/*
 * Wraps a native cube source for managed callers. Each instance method casts the pointer in
 * m_instance to the cube type and throws ApplicationException if that fails, then forwards to
 * Module1. The cube's geometry settings live in the native object, and the managed class only
 * passes them on.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkCubeSource : vtkPolyDataAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkCubeSource *native_retVal;
            IntPtr native_offset;
            sbyte *native_name;
            IntPtr selfRef = m_instance;
            // The check is needed because m_instance is held as a generic pointer. A pointer of
            // another native type throws here instead of being queried.
            native_retVal = Module1.vtkCubeSourceDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_name = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *)native_retVal);
            native_offset = new IntPtr((void *)native_name);
            return Marshal.PtrToStringAnsi(native_offset);
        }
        
        public unsafe vtkCubeSource NewInstance()
        {
            global::vtkCubeSource *native_retVal;
            IntPtr native_offset;
            global::vtkCubeSource *native_o;
            IntPtr selfRef = m_instance;
            native_retVal = Module1.vtkCubeSourceDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_o = Module1.vtkCubeSource_NewInstance(native_retVal);
            native_offset = new IntPtr((void *)native_o);
            return new vtkCubeSource(native_offset, false);
        }
        
        /// <summary>
        /// Casts o's pointer first to the generic object type, throwing on failure, and then to the
        /// cube type; the result is wrapped with bConst false. A null o throws at GetNativePointer.
        /// </summary>
        public static unsafe vtkCubeSource SafeDownCast(vtkObject o)
        {
            global::vtkObject *native_from;
            IntPtr native_offset;
            global::vtkCubeSource *native_retVal;
            IntPtr selfRef = o.GetNativePointer();
            native_from = Module1._DowncastToObject((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_from == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkCubeSourceDownCast((global::vtkObjectBase *)native_from);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkCubeSource(native_offset, false);
        }
        
        /// <summary>
        /// Sets the cube extent as a min/max pair per axis, in x, y, z order. For example, (0, 2,
        /// -1, 1, 0, 4) spans 2 units in x, 2 in y and 4 in z.
        /// </summary>
        public unsafe void SetBounds(double xMin, double xMax, double yMin, double yMax, double zMin, double zMax)
        {
            global::vtkCubeSource *native_this;
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkCubeSourceDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCubeSource_SetBounds(native_this, xMin, xMax, yMin, yMax, zMin, zMax);
        }
        
        /// <summary>
        /// Creates the native cube object after the base constructor runs with false, then
        /// registers its pointer.
        /// </summary>
        public unsafe vtkCubeSource() : 
                base(false)
        {
            bool succeeded = false;
            try
            {
                IntPtr native_obj;
                native_obj = new IntPtr((void *)Module1.vtkCubeSource_new());
                SetNativePointer(native_obj);
                succeeded = true;
            }
            finally
            {
                // Only an exception from creation or SetNativePointer leaves succeeded false. The
                // base is then disposed before the exception propagates.
                if ((succeeded == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkCubeSource([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Adopts an existing native pointer without creating one. NewInstance and SafeDownCast
        /// build their wrappers through it.
        /// </summary>
        public vtkCubeSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// Holds no resources of its own, so the disposing flag goes straight to the base class.
        /// The finally block ensures that base.Dispose(true) runs.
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
