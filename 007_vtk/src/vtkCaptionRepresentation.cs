/*
 * Wraps a native vtkCaptionRepresentation pointer kept in m_instance, deriving from
 * vtkBorderRepresentation. Each instance method casts m_instance, passes it through Module1.qh,
 * and throws ApplicationException on a null result before one Module1 call. The two setters check
 * their wrapped argument first, through qj and qk, then pass both pointers to qo or qp. As a
 * result, argument failures surface before instance failures.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkCaptionRepresentation : vtkBorderRepresentation
    {
        /// <summary>
        /// Checks the instance through qh, then copies the text from jt into a managed string with
        /// PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkCaptionRepresentation* obj;
            IntPtr ptr;
            string result;
            IntPtr instance;
            instance = m_instance;
            global::vtkCaptionRepresentation* ptr3 = (global::vtkCaptionRepresentation*)(void*)instance;
            obj = Module1.qh((global::vtkObjectBase*)ptr3);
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
        /// Wraps the pointer qi returns in a new vtkCaptionRepresentation, with bConst false.
        /// </summary>
        public unsafe vtkCaptionRepresentation NewInstance()
        {
            global::vtkCaptionRepresentation* obj;
            IntPtr ptr;
            vtkCaptionRepresentation result;
            IntPtr instance;
            instance = m_instance;
            global::vtkCaptionRepresentation* ptr3 = (global::vtkCaptionRepresentation*)(void*)instance;
            obj = Module1.qh((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkCaptionRepresentation* ptr4 = Module1.qi(obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkCaptionRepresentation(ptr, false);
            return result;
        }

        /// <summary>
        /// Static: o's pointer must pass ke, then the qh result is wrapped with bConst false. A
        /// null o throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe vtkCaptionRepresentation SafeDownCast(vtkObject o)
        {
            global::vtkObject* obj;
            IntPtr ptr;
            vtkCaptionRepresentation result;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObjectBase* ptr3 = (global::vtkObjectBase*)(void*)nativePointer;
            obj = Module1.ke(ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkCaptionRepresentation* ptr4 = Module1.qh((global::vtkObjectBase*)obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkCaptionRepresentation(ptr, false);
            return result;
        }

        /// <summary>
        /// captionActor goes through qj, then the instance through qh, and qo receives both. A null
        /// captionActor throws NullReferenceException before any native call, and one that qj
        /// rejects throws ApplicationException without qo running.
        /// </summary>
        public unsafe void SetCaptionActor2D(vtkCaptionActor2D captionActor)
        {
            global::vtkCaptionRepresentation* obj;
            global::vtkCaptionActor2D* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)captionActor).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.qj(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkCaptionRepresentation* ptr3 = (global::vtkCaptionRepresentation*)(void*)ptr;
            obj = Module1.qh((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.qo(obj, obj2);
        }

        /// <summary>
        /// Uses the same order as SetCaptionActor2D, with qk checking arg0 and qp as the final
        /// call. Beyond the compile-time parameter type, the null result of qk is the only runtime
        /// check on arg0.
        /// </summary>
        public unsafe void SetAnchorRepresentation(vtkPointHandleRepresentation3D arg0)
        {
            global::vtkCaptionRepresentation* obj;
            global::vtkPointHandleRepresentation3D* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)arg0).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.qk(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkCaptionRepresentation* ptr3 = (global::vtkCaptionRepresentation*)(void*)ptr;
            obj = Module1.qh((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.qp(obj, obj2);
        }

        /// <summary>
        /// ql supplies the native pointer. If ql or SetNativePointer throws, flag stays false, so
        /// the finally block calls base.Dispose(true) before the exception propagates.
        /// </summary>
        public unsafe vtkCaptionRepresentation() : base(donothing: false)
        {
            bool flag;
            IntPtr nativePointer;
            flag = false;
            try
            {
                nativePointer = (IntPtr)(void*)Module1.ql();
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
        /// Forwards donothing unchanged to the base constructor; the parameterless constructor
        /// passes false there before creating its own native object.
        /// </summary>
        public vtkCaptionRepresentation(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer; NewInstance and SafeDownCast pass bConst false.
        /// </summary>
        public vtkCaptionRepresentation(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManagedResources()
        {
        }

        /// <summary>
        /// When disposing is true, ReleaseManagedResources runs first and base.Dispose follows in
        /// finally. When disposing is false, only base.Dispose(false) runs.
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
