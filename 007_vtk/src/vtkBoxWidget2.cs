/*
 * Wraps a native vtkBoxWidget2 pointer kept in m_instance, deriving from vtkAbstractWidget. Each
 * instance method casts m_instance, passes it through Module1.po, and throws ApplicationException
 * on a null result before making one Module1 call. SetRepresentation checks its argument through
 * of before checking the instance, then hands both pointers to pq. SafeDownCast returns null when
 * po yields null for the converted pointer, so callers must check its result.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkBoxWidget2 : vtkAbstractWidget
    {
        /// <summary>
        /// The text comes from jt, the same Module1 call the other wrapper classes use, applied
        /// after the po check. PtrToStringAnsi then copies it into a managed string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkBoxWidget2* obj;
            IntPtr ptr;
            string result;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget2* ptr3 = (global::vtkBoxWidget2*)(void*)instance;
            obj = Module1.po((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* ptr4 = Module1.jt((global::vtkObjectBase*)obj);
            ptr = (IntPtr)(void*)ptr4;
            result = Marshal.PtrToStringAnsi(ptr);
            return result;
        }

        /// <summary>
        /// Wraps the pointer from pp in a new vtkBoxWidget2 through the (IntPtr, bool) constructor,
        /// with bConst false.
        /// </summary>
        public unsafe vtkBoxWidget2 NewInstance()
        {
            global::vtkBoxWidget2* obj;
            IntPtr ptr;
            vtkBoxWidget2 result;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget2* ptr3 = (global::vtkBoxWidget2*)(void*)instance;
            obj = Module1.po((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkBoxWidget2* ptr4 = Module1.pp(obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkBoxWidget2(ptr, false);
            return result;
        }

        /// <summary>
        /// A null o throws NullReferenceException. A failed vtkObject check throws
        /// ApplicationException; a failed cast to this class returns null.
        /// </summary>
        public static unsafe vtkBoxWidget2 SafeDownCast(vtkObject o)
        {
            global::vtkObject* obj;
            IntPtr ptr;
            vtkBoxWidget2 result;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObjectBase* ptr3 = (global::vtkObjectBase*)(void*)nativePointer;
            // ke must succeed before po is tried. So a non-null wrapper whose pointer ke rejects
            // throws, even though this method can otherwise return null.
            obj = Module1.ke(ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkBoxWidget2* ptr4 = Module1.po((global::vtkObjectBase*)obj);
            if (ptr4 == null)
            {
                return null;
            }
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkBoxWidget2(ptr, false);
            return result;
        }

        /// <summary>
        /// r is checked through of before m_instance is checked through po. A null r throws
        /// NullReferenceException and an r that of rejects throws ApplicationException, both before
        /// the instance is examined; only then does pq receive both pointers.
        /// </summary>
        public unsafe void SetRepresentation(vtkBoxRepresentation r)
        {
            global::vtkBoxWidget2* obj;
            global::vtkBoxRepresentation* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)r).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.of(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkBoxWidget2* ptr3 = (global::vtkBoxWidget2*)(void*)ptr;
            obj = Module1.po((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pq(obj, obj2);
        }

        /// <summary>
        /// Uses the same guarded construction as the other wrappers: pr supplies the native
        /// pointer. If pr or SetNativePointer throws, flag stays false, so base.Dispose(true) runs
        /// before the exception escapes.
        /// </summary>
        public unsafe vtkBoxWidget2() : base(donothing: false)
        {
            bool flag;
            IntPtr nativePointer;
            flag = false;
            try
            {
                nativePointer = (IntPtr)(void*)Module1.pr();
                SetNativePointer(nativePointer);
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkBoxWidget2(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Used by NewInstance and SafeDownCast, with bConst false, to adopt an existing native
        /// pointer.
        /// </summary>
        public vtkBoxWidget2(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManagedResources() { }

        /// <summary>
        /// ReleaseManagedResources has an empty body, so both branches end in the same base.Dispose
        /// call. The try/finally keeps that call running if ReleaseManagedResources throws.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManagedResources();
                }
                finally
                {
                    base.Dispose(disposing);
                }
            }
            else
            {
                base.Dispose(disposing);
            }
        }
    }
}
