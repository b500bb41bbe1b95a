/*
 * Wraps a native vtkBoxWidget pointer kept in m_instance for managed callers, deriving from
 * vtk3DWidget. Every instance method follows the same path: it casts m_instance to a native
 * pointer, passes it through Module1.ow, throws ApplicationException if that yields null, and only
 * then makes a single Module1 call. Methods that take a wrapped argument check that argument the
 * same way first, so a bad argument throws before the instance is examined. The parameterless
 * constructor gets its native pointer from Module1.ph and stores it with SetNativePointer.
 * NewInstance and SafeDownCast instead build wrappers around an existing pointer, with bConst
 * false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkBoxWidget : vtk3DWidget
    {
        /// <summary>
        /// Returns the text that jt yields for the native object. The pointer that passed the ow
        /// check goes to jt, and the returned char pointer is copied by Marshal.PtrToStringAnsi
        /// into a new managed string, stopping at the first null byte.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkBoxWidget* obj;
            IntPtr ptr;
            string result;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr3 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                // Thrown whenever ow returns null for m_instance. Each instance method below
                // repeats this check before any further native call, so none of them passes a null
                // instance pointer on.
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* ptr4 = Module1.jt((global::vtkObjectBase*)obj);
            ptr = (IntPtr)(void*)ptr4;
            // PtrToStringAnsi builds a separate managed string, so the returned value does not
            // depend on the native buffer staying alive.
            result = Marshal.PtrToStringAnsi(ptr);
            return result;
        }

        /// <summary>
        /// Builds a new managed wrapper around the pointer pa returns for this object. It uses the
        /// (IntPtr, bool) constructor with bConst false, so Module1.ph is not called.
        /// </summary>
        public unsafe vtkBoxWidget NewInstance()
        {
            global::vtkBoxWidget* obj;
            IntPtr ptr;
            vtkBoxWidget result;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr3 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkBoxWidget* ptr4 = Module1.pa(obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkBoxWidget(ptr, false);
            return result;
        }

        /// <summary>
        /// Static conversion from any vtkObject wrapper. The native pointer of o is passed through
        /// ke, which must yield non-null or ApplicationException is thrown; the ow result for that
        /// pointer is then wrapped with bConst false. A null o throws NullReferenceException at the
        /// GetNativePointer call.
        /// </summary>
        public static unsafe vtkBoxWidget SafeDownCast(vtkObject o)
        {
            global::vtkObject* obj;
            IntPtr ptr;
            vtkBoxWidget result;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObjectBase* ptr3 = (global::vtkObjectBase*)(void*)nativePointer;
            obj = Module1.ke(ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkBoxWidget* ptr4 = Module1.ow((global::vtkObjectBase*)obj);
            ptr = (IntPtr)(void*)ptr4;
            result = new vtkBoxWidget(ptr, false);
            return result;
        }

        /// <summary>
        /// Passes the native pointers of this widget and of planes to pi. planes is checked through
        /// nx before m_instance is checked through ow, so an unsuitable planes argument throws
        /// ApplicationException even when this wrapper is valid.
        /// </summary>
        public unsafe void GetPlanes(vtkPlanes planes)
        {
            global::vtkBoxWidget* obj;
            global::vtkPlanes* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)planes).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.nx(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkBoxWidget* ptr3 = (global::vtkBoxWidget*)(void*)ptr;
            obj = Module1.ow((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pi(obj, obj2);
        }

        /// <summary>
        /// Uses the same order as GetPlanes: pd goes through ol first, then m_instance through ow,
        /// and both pointers are handed to pj. A null pd throws NullReferenceException before any
        /// native call.
        /// </summary>
        public unsafe void GetPolyData(vtkPolyData pd)
        {
            global::vtkBoxWidget* obj;
            global::vtkPolyData* obj2;
            IntPtr ptr;
            IntPtr nativePointer;
            nativePointer = ((vtkObjectBase)pd).GetNativePointer();
            global::vtkObjectBase* ptr2 = (global::vtkObjectBase*)(void*)nativePointer;
            obj2 = Module1.ol(ptr2);
            if (obj2 == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = m_instance;
            global::vtkBoxWidget* ptr3 = (global::vtkBoxWidget*)(void*)ptr;
            obj = Module1.ow((global::vtkObjectBase*)ptr3);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pj(obj, obj2);
        }

        /// <summary>
        /// Forwards the checked pointer to pk and takes no arguments.
        /// </summary>
        public unsafe void HandlesOn()
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pk(obj);
        }

        /// <summary>
        /// Counterpart of HandlesOn that calls pl. The managed side keeps no flag, so calling
        /// either method twice just repeats the same native call.
        /// </summary>
        public unsafe void HandlesOff()
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pl(obj);
        }

        /// <summary>
        /// arg0 is passed to pm unchanged. No range or sign check is made here, so any int,
        /// including zero and negatives, reaches the native call.
        /// </summary>
        public unsafe void SetOutlineFaceWires(int arg0)
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pm(obj, arg0);
        }

        /// <summary>
        /// Calls pb with no value argument, so whatever is set is decided by the native call alone.
        /// </summary>
        public unsafe void OutlineFaceWiresOn()
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pb(obj);
        }

        /// <summary>
        /// Calls pe. The On and Off methods are separate native entry points rather than
        /// SetOutlineFaceWires with a fixed value.
        /// </summary>
        public unsafe void OutlineFaceWiresOff()
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pe(obj);
        }

        /// <summary>
        /// Like SetOutlineFaceWires, this forwards arg0 unchanged, here to pn, with no range check.
        /// </summary>
        public unsafe void SetOutlineCursorWires(int arg0)
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pn(obj, arg0);
        }

        /// <summary>
        /// Calls pf with only the checked instance pointer.
        /// </summary>
        public unsafe void OutlineCursorWiresOn()
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pf(obj);
        }

        /// <summary>
        /// Calls pg, the counterpart of OutlineCursorWiresOn, with only the checked instance
        /// pointer.
        /// </summary>
        public unsafe void OutlineCursorWiresOff()
        {
            global::vtkBoxWidget* obj;
            IntPtr instance;
            instance = m_instance;
            global::vtkBoxWidget* ptr2 = (global::vtkBoxWidget*)(void*)instance;
            obj = Module1.ow((global::vtkObjectBase*)ptr2);
            if (obj == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.pg(obj);
        }

        /// <summary>
        /// base(donothing: false) runs first, then ph supplies the native pointer and
        /// SetNativePointer stores it. If either call throws, flag stays false and the finally
        /// block calls base.Dispose(true), so the half-built wrapper is disposed before the
        /// exception propagates. On success flag is true and the finally block does nothing.
        /// </summary>
        public unsafe vtkBoxWidget() : base(donothing: false)
        {
            bool flag;
            IntPtr nativePointer;
            flag = false;
            try
            {
                nativePointer = (IntPtr)(void*)Module1.ph();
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
        /// Passes donothing straight to the base constructor and creates no native object here.
        /// </summary>
        public vtkBoxWidget(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer; NewInstance and SafeDownCast call it with bConst
        /// false.
        /// </summary>
        public vtkBoxWidget(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManagedResources()
        {
        }

        /// <summary>
        /// When disposing is true, ReleaseManagedResources runs inside try, so base.Dispose still
        /// runs if it throws. When disposing is false, only the base call is made.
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
