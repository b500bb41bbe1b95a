/*
 * Wraps a native frustum coverage culler so managed code can drive it. Each instance method reads
 * the native pointer held in m_instance and downcasts it to the native culler type, throwing
 * ApplicationException if that fails. It then forwards the call to a matching Module1 entry point.
 * Native strings come back as ANSI char pointers and are copied into managed strings; native
 * object pointers come back inside newly built managed wrappers. The parameterless constructor
 * creates and attaches the native object before any method can use it, and Dispose passes cleanup
 * to the base class.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
    //----------------------------------------------------------------------------
    public class vtkFrustumCoverageCuller : vtkCuller
    {
        //----------------------------------------------------------------------------
        public String GetClassName()
        {
            // Every wrapper method starts from m_instance, the native pointer the base class holds
            // for this object, and reads it again on each call instead of keeping a typed copy.
            IntPtr ret =  m_instance;
            unsafe
            {
                // The downcast yields null when the native object is not a frustum coverage
                // culler. That null is turned into an ApplicationException so a pointer of the
                // wrong type never reaches the native call.
                global::vtkFrustumCoverageCuller* inst = Module1.vtkFrustumCoverageCuller_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The name is asked of the native object through the vtkObjectBase entry, so it
                // reflects the native object's actual type rather than the managed wrapper's type.
                sbyte* ret_tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // PtrToStringAnsi copies the native characters into a new managed string and
                // returns null if the pointer is zero; the native buffer itself is left alone.
                return Marshal.PtrToStringAnsi(__retval);
            }
        }

        //----------------------------------------------------------------------------
        public vtkFrustumCoverageCuller NewInstance()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkFrustumCoverageCuller* inst = Module1.vtkFrustumCoverageCuller_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native call builds another object of the same native type as this one. The
                // original object is not changed by it.
                global::vtkFrustumCoverageCuller* ret_tmp = Module1.vtkFrustumCoverageCuller_NewInstance_14( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // The new pointer gets its own managed wrapper, built with bConst false like every
                // other wrapped return in this class, so its lifetime is separate from this
                // wrapper's.
                vtkFrustumCoverageCuller __result_wrapped = new vtkFrustumCoverageCuller(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public static vtkFrustumCoverageCuller SafeDownCast(vtkObject o)
        {
            // o must be non-null, because its native pointer is read before any check is made.
            IntPtr __o = o.GetNativePointer();
            unsafe
            {
                // The first stage only confirms the pointer is a native vtkObject. A failure here
                // throws, while a failure in the second, type-specific stage just returns null.
                global::vtkObject* inst = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)__o.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The second downcast runs on the already checked vtkObject pointer and asks
                // whether it is specifically a frustum coverage culler.
                global::vtkFrustumCoverageCuller* ret_tmp = Module1.vtkFrustumCoverageCuller_SafeDownCast((global::vtkObjectBase*)inst);
                // Null here means o is a valid vtkObject of some other type; for example, passing
                // an interactor wrapper gives null rather than an exception.
                if (ret_tmp == null)
                {
                    return null;
                }
                IntPtr __retval = new IntPtr(ret_tmp);
                // A new wrapper is built on every successful call, so the result is never the same reference
                // as o.
                vtkFrustumCoverageCuller __result_wrapped = new vtkFrustumCoverageCuller(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Control whether the props are sorted by coverage.
        /// This will affect the order of the resulting list, not the coverage
        /// computation.
        /// If it is not sorted, props are in the same order as they are in the
        /// renderer.
        ///</summary>
        public void SetSortingStyleToNone()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkFrustumCoverageCuller* inst = Module1.vtkFrustumCoverageCuller_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Each of the three sorting setters forwards to its own native entry and keeps no
                // managed copy of the style, so GetSortingStyleAsString is the only way to read
                // the current style back.
                Module1.vtkFrustumCoverageCuller_SetSortingStyleToNone_15( inst);
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Control whether the props are sorted by coverage.
        /// This will affect the order of the resulting list, not the coverage
        /// computation.
        /// If it is not sorted, props are in the same order as they are in the
        /// renderer.
        ///</summary>
        public void SetSortingStyleToBackToFront()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkFrustumCoverageCuller* inst = Module1.vtkFrustumCoverageCuller_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Forwards to the back-to-front native entry; as with the other setters, nothing
                // is recorded on the managed side.
                Module1.vtkFrustumCoverageCuller_SetSortingStyleToBackToFront_16( inst);
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Control whether the props are sorted by coverage.
        /// This will affect the order of the resulting list, not the coverage
        /// computation.
        /// If it is not sorted, props are in the same order as they are in the
        /// renderer.
        ///</summary>
        public void SetSortingStyleToFrontToBack()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkFrustumCoverageCuller* inst = Module1.vtkFrustumCoverageCuller_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Forwards to the front-to-back native entry; the coverage values are computed the
                // same way whichever style is set.
                Module1.vtkFrustumCoverageCuller_SetSortingStyleToFrontToBack_17( inst);
            }
        }

        //----------------------------------------------------------------------------
        public String GetSortingStyleAsString()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkFrustumCoverageCuller* inst = Module1.vtkFrustumCoverageCuller_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The returned char pointer belongs to the native side. It is copied right away
                // below and is never freed here.
                sbyte* ret_tmp = Module1.vtkFrustumCoverageCuller_GetSortingStyleAsString_18( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                return Marshal.PtrToStringAnsi(__retval);
            }
        }

        //----------------------------------------------------------------------------
        public vtkFrustumCoverageCuller() : base(false)
        {
            // __created stays false if creating or attaching the native object throws, and the
            // finally block uses that flag to release the partly built wrapper.
            bool __created = false;
            try
            {
                unsafe
                {
                    // base(false) ran the base constructor without creating a native object, so
                    // the object is created here and attached with SetNativePointer before any
                    // method reads m_instance.
                    IntPtr __ptr = new IntPtr(Module1.vtkFrustumCoverageCuller_New());
                    SetNativePointer(__ptr);
                }
                __created = true;
            }
            finally
            {
                // Disposing on failure does not swallow the exception: it still propagates to the
                // caller once the finally block finishes.
                if( !__created)
                    base.Dispose(true);
            }
        }

        //----------------------------------------------------------------------------
        public vtkFrustumCoverageCuller([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        
        //----------------------------------------------------------------------------
        public vtkFrustumCoverageCuller(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
#region Functions
        void __RegisterDerivedClasses()
        {
        }
#endregion


        //----------------------------------------------------------------------------
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Both branches pass the disposing flag unchanged to the base class, which does the
            // actual release. The base call sits in a finally block so it runs however the try
            // block exits.
            if(disposing)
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
                // In the usual dispose pattern, false means the call came from a finalizer rather
                // than from Dispose(), so only the base class's cleanup for that path runs.
                base.Dispose(false);
            }
        }
    }
}
