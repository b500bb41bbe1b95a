/*
 * Exposes a native vtkDataObjectReader to managed code through a wrapper that holds its native
 * pointer in m_instance, inherited from vtkDataReader. Each instance method first downcasts
 * m_instance to the native reader type and throws ApplicationException when that gives zero, then
 * calls the matching Module1 entry point. Native objects that come back are wrapped in new managed
 * wrappers built with bConst false. GetOutput and SetOutput carry the reader's vtkDataObject
 * between the native and managed sides. The constructors either create a fresh native reader or
 * adopt a pointer supplied by the caller.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    public class vtkDataObjectReader : vtkDataReader
    {
        /// <summary>
        /// Uses the vtkDataReader class-name entry point, passing the downcast pointer as a
        /// vtkObjectBase pointer, and copies the native ANSI text into a managed string; a zero
        /// result would give null.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkDataObjectReader* pThis = Module1.vtkDataObjectReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetClassName((global::vtkObjectBase*) pThis);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        /// <summary>
        /// The native copy is wrapped without a zero check, so the result may wrap a zero pointer.
        /// </summary>
        public new unsafe vtkDataObjectReader NewInstance()
        {
            global::vtkDataObjectReader* pThis = Module1.vtkDataObjectReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataObjectReader* retVal = Module1.vtkDataObjectReaderNewInstance(pThis);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkDataObjectReader(tmpStr, false);
        }

        /// <summary>
        /// Only the first downcast, to vtkObject, is checked; the second result is wrapped as is,
        /// so a wrapper around a zero pointer can come back. A null o throws NullReferenceException
        /// before any native call.
        /// </summary>
        public static unsafe new vtkDataObjectReader SafeDownCast(vtkObject o)
        {
            global::vtkObject* pArg0 = Module1.vtkObjectDownCast((global::vtkObjectBase*) o.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataObjectReader* retVal = Module1.vtkDataObjectReaderDownCast((global::vtkObjectBase*) pArg0);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkDataObjectReader(tmpStr, false);
        }

        /// <summary>
        /// idx goes to native code unchanged, with no range check here; the returned pointer is
        /// wrapped even when zero.
        /// </summary>
        public unsafe vtkDataObject GetOutput(int idx)
        {
            global::vtkDataObjectReader* pThis = Module1.vtkDataObjectReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataObject* retVal = Module1.vtkDataObjectReaderGetOutput(pThis, idx);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkDataObject(tmpStr, false);
        }

        public unsafe vtkDataObject GetOutput()
        {
            global::vtkDataObjectReader* pThis = Module1.vtkDataObjectReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataObject* retVal = Module1.vtkDataObjectReaderGetOutput(pThis);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkDataObject(tmpStr, false);
        }

        /// <summary>
        /// The argument is downcast and checked before this reader, so a bad argument throws
        /// without touching m_instance.
        /// </summary>
        public unsafe void SetOutput(vtkDataObject arg0)
        {
            global::vtkDataObject* pArg0 = Module1.vtkDataObjectDownCast((global::vtkObjectBase*) arg0.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataObjectReader* pThis = Module1.vtkDataObjectReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            Module1.vtkDataObjectReaderSetOutput(pThis, pArg0);
        }

        /// <summary>
        /// Passes false to the base and then installs a newly created native reader. If creation or
        /// SetNativePointer throws, succeeded stays false and the finally block disposes the
        /// half-built wrapper before the exception leaves.
        /// </summary>
        public unsafe vtkDataObjectReader() : 
                base(false)
        {
            bool succeeded = false;
            try {
                IntPtr tmp = new IntPtr(Module1.vtkDataObjectReaderNew());
                base.SetNativePointer(tmp);
                succeeded = true;
            }
            finally {
                if (!succeeded)
                    base.Dispose(true);
            }
        }
        
        public vtkDataObjectReader(bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkDataObjectReader(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        /// <summary>
        /// Holds no resources of its own, so both paths only forward to the base. The disposing
        /// path calls the base inside finally so it still runs if work is ever added to the try
        /// block.
        /// </summary>
        protected override void Dispose(bool disposing)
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
