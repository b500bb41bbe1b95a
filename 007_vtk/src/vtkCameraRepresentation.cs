/*
 * Wraps a native vtkCameraRepresentation pointer kept in m_instance, deriving from
 * vtkBorderRepresentation. Every instance method casts m_instance, passes it through Module1.ps,
 * and throws ApplicationException on a null result before its single Module1 call. Methods that
 * take a wrapped argument check it first, each with its own Module1 call (pu, pv, pw), so argument
 * failures surface before instance failures. AddCameraToPath, AnimatePath and InitializePath only
 * forward to qa, qb and qc, and the wrapper keeps no path state of its own.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkCameraRepresentation : vtkBorderRepresentation
    {
        /// <summary>
        /// Checks the instance pointer through ps, then copies the text from jt into a managed
        /// string with PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkCameraRepresentation* obj;
            IntPtr ptr;
            string result;
            IntPtr instance;
            instance = m_instance;
            global::vtkCameraRepresentation* ptr3 = (global::vtkCameraRepresentation*)(void*)instance;
            obj = Module1.ps((global::vtkObjectBase*)ptr3);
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
        /// Wraps the pointer pt returns in a new vtkCameraRepresentation, with bConst false.
        /// </summary>
        public unsafe vtkCameraRepresentation NewInstance()
        {
            global::vtkCameraRepresentation* obj;
            IntPtr ptr;
            vtkCameraRepresentation result;
            IntPtr instance;
            instance = m_instance;
            global::vtkCameraRepresentation* ptr3 = (global::vtkCameraRepresentation*)(void*)instance;
            obj = Module1.ps((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkCameraRepresentation* ptr4 = Module1.pt(obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkCameraRepresentation(ptr, false);
            return result;
        }

        /// <summary>
        /// Static: o's pointer must pass ke or ApplicationException is thrown, and the ps result is
        /// then wrapped with bConst false. A null o throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public static unsafe vtkCameraRepresentation SafeDownCast(vtkObject o)
        {
            global::vtkObject* obj;
            IntPtr ptr;
            vtkCameraRepresentation result;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObjectBase* ptr3 = (global::vtkObjectBase*)(void*)nativePointer;
            obj = Module1.ke(ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkCameraRepresentation* ptr4 = Module1.ps((global::vtkObjectBase*)obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkCameraRepresentation(ptr, false);
            return result;
        }

        /// <summary>
        /// camera goes through pu first, then m_instance through ps. py receives the two pointers
        /// only when both are non-null, so a rejected camera leaves the native representation
        /// untouched.
        /// </summary>
        public unsafe void SetCamera(vtkCamera camera)
        {
            global::vtkCameraRepresentation* obj;
            global::vtkCamera* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)camera).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.pu(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkCameraRepresentation* ptr3 = (global::vtkCameraRepresentation*)(void*)ptr;
            obj = Module1.ps((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.py(obj, obj2);
        }

        /// <summary>
        /// Follows SetCamera's order, with pv checking camInt and pz as the final call. A null
        /// camInt throws NullReferenceException before any native call.
        /// </summary>
        public unsafe void SetInterpolator(vtkCameraInterpolator camInt)
        {
            global::vtkCameraRepresentation* obj;
            global::vtkCameraInterpolator* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)camInt).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.pv(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkCameraRepresentation* ptr3 = (global::vtkCameraRepresentation*)(void*)ptr;
            obj = Module1.ps((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pz(obj, obj2);
        }

        /// <summary>
        /// Takes no argument and passes only its own checked pointer to qa. Which camera is added
        /// is not chosen here.
        /// </summary>
        public unsafe void AddCameraToPath()
        {
            global::vtkCameraRepresentation* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkCameraRepresentation* ptr2 = (global::vtkCameraRepresentation*)(void*)instance;
            obj = Module1.ps((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.qa(obj);
        }

        /// <summary>
        /// rwi goes through pw before the instance check, so an interactor that pw rejects throws
        /// ApplicationException without qb being called.
        /// </summary>
        public unsafe void AnimatePath(vtkRenderWindowInteractor rwi)
        {
            global::vtkCameraRepresentation* obj;
            global::vtkRenderWindowInteractor* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)rwi).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.pw(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkCameraRepresentation* ptr3 = (global::vtkCameraRepresentation*)(void*)ptr;
            obj = Module1.ps((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.qb(obj, obj2);
        }

        /// <summary>
        /// Calls qc with the checked instance pointer and no other data.
        /// </summary>
        public unsafe void InitializePath()
        {
            global::vtkCameraRepresentation* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkCameraRepresentation* ptr2 = (global::vtkCameraRepresentation*)(void*)instance;
            obj = Module1.ps((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.qc(obj);
        }

        /// <summary>
        /// px supplies the native pointer. If px or SetNativePointer throws, flag stays false and
        /// base.Dispose(true) disposes the wrapper, and the exception still propagates.
        /// </summary>
        public unsafe vtkCameraRepresentation() : base(donothing: false)
        {
            bool flag;
            IntPtr nativePointer;
            flag = false;
            try
            {
                nativePointer = (IntPtr)(void*)Module1.px();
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

        /// <summary>
        /// Forwards donothing unchanged to the vtkBorderRepresentation constructor.
        /// </summary>
        public vtkCameraRepresentation(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer; NewInstance and SafeDownCast pass bConst false.
        /// </summary>
        public vtkCameraRepresentation(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManagedResources() { }

        /// <summary>
        /// When disposing is true, base.Dispose runs in finally, so it is reached even if
        /// ReleaseManagedResources throws. When disposing is false, only the base call is made.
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
