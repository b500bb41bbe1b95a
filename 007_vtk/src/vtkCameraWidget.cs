/*
 * Wraps a native vtkCameraWidget pointer kept in m_instance, deriving from vtkBorderWidget. Each
 * instance method casts m_instance, passes it through Module1.qd, and throws ApplicationException
 * on a null result before one Module1 call. SetRepresentation takes a vtkCameraRepresentation
 * wrapper and checks it through ps before passing both pointers to qf. ps is the same call
 * vtkCameraRepresentation applies to its own instance pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkCameraWidget : vtkBorderWidget
    {
        /// <summary>
        /// The pointer checked through qd is passed to jt, and the returned text is copied into a
        /// managed string by PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkCameraWidget* obj;
            IntPtr ptr;
            string result;
            IntPtr instance;
            instance = m_instance;
            global::vtkCameraWidget* ptr3 = (global::vtkCameraWidget*)(void*)instance;
            obj = Module1.qd((global::vtkObjectBase*)ptr3);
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
        /// Wraps the pointer qe returns in a new vtkCameraWidget, with bConst false.
        /// </summary>
        public unsafe vtkCameraWidget NewInstance()
        {
            global::vtkCameraWidget* obj;
            IntPtr ptr;
            vtkCameraWidget result;
            IntPtr instance;
            instance = m_instance;
            global::vtkCameraWidget* ptr3 = (global::vtkCameraWidget*)(void*)instance;
            obj = Module1.qd((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkCameraWidget* ptr4 = Module1.qe(obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkCameraWidget(ptr, false);
            return result;
        }

        /// <summary>
        /// o must pass ke or ApplicationException is thrown; the qd result is then wrapped with
        /// bConst false. A null o throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe vtkCameraWidget SafeDownCast(vtkObject o)
        {
            global::vtkObject* obj;
            IntPtr ptr;
            vtkCameraWidget result;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObjectBase* ptr3 = (global::vtkObjectBase*)(void*)nativePointer;
            obj = Module1.ke(ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkCameraWidget* ptr4 = Module1.qd((global::vtkObjectBase*)obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkCameraWidget(ptr, false);
            return result;
        }

        /// <summary>
        /// r is checked before m_instance. So a null r throws NullReferenceException, and an r that
        /// ps rejects throws ApplicationException, without qf being called.
        /// </summary>
        public unsafe void SetRepresentation(vtkCameraRepresentation r)
        {
            global::vtkCameraWidget* obj;
            global::vtkCameraRepresentation* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)r).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.ps(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkCameraWidget* ptr3 = (global::vtkCameraWidget*)(void*)ptr;
            obj = Module1.qd((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.qf(obj, obj2);
        }

        /// <summary>
        /// qg supplies the native pointer. If qg or SetNativePointer throws, flag stays false and
        /// base.Dispose(true) runs before the exception leaves the constructor.
        /// </summary>
        public unsafe vtkCameraWidget() : base(donothing: false)
        {
            bool flag;
            IntPtr nativePointer;
            flag = false;
            try
            {
                nativePointer = (IntPtr)(void*)Module1.qg();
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

        public vtkCameraWidget(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer; NewInstance and SafeDownCast pass bConst false.
        /// </summary>
        public vtkCameraWidget(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManagedResources()
        {
        }

        /// <summary>
        /// Both branches end in base.Dispose. When disposing is true, the try/finally keeps that
        /// call running if ReleaseManagedResources throws.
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
