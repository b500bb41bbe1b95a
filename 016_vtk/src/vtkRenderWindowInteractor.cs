/*
 * Wraps a native render window interactor. It covers timers, cursor visibility, flying the camera
 * to a point, and the event fields (position, modifier keys, key code and key symbol) that native
 * event handling reads. Every method downcasts m_instance to the native interactor type and throws
 * ApplicationException on failure. Methods that take another wrapper downcast that argument first,
 * so a mismatched argument throws before this object is checked. String arguments are copied into
 * unmanaged ANSI memory for the length of one native call and freed right after it.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
    //----------------------------------------------------------------------------
    public class vtkRenderWindowInteractor : vtkObject
    {
        //----------------------------------------------------------------------------
        public String GetClassName()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                // The pointer is checked against the native interactor type; a wrapper over any
                // unrelated native object throws here.
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret_tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // Returns null if the native name pointer is zero, and otherwise a managed copy of
                // the name.
                return Marshal.PtrToStringAnsi(__retval);
            }
        }

        //----------------------------------------------------------------------------
        public vtkRenderWindowInteractor NewInstance()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native side makes a new interactor of the same type, and this object is left
                // unchanged.
                global::vtkRenderWindowInteractor* ret_tmp = Module1.vtkRenderWindowInteractor_NewInstance_19( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // The new pointer is wrapped at once, so the caller gets a separate wrapper that
                // shares no managed state with this one.
                vtkRenderWindowInteractor __result_wrapped = new vtkRenderWindowInteractor(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public static vtkRenderWindowInteractor SafeDownCast(vtkObject o)
        {
            IntPtr __o = o.GetNativePointer();
            unsafe
            {
                // This is a two-stage check: a pointer that is not a native vtkObject throws here,
                // and then the interactor downcast runs on the result.
                global::vtkObject* inst = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)__o.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The interactor-specific downcast runs on the already validated vtkObject
                // pointer.
                global::vtkRenderWindowInteractor* ret_tmp = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                vtkRenderWindowInteractor __result_wrapped = new vtkRenderWindowInteractor(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public void ReInitialize()
        {
            // As in every method here, the pointer is taken from m_instance at call time rather
            // than stored in a typed field.
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Runs the native re-initialization on this interactor; no managed state is
                // touched.
                Module1.vtkRenderWindowInteractor_ReInitialize_20( inst);
            }
        }

        //----------------------------------------------------------------------------
        public void SetRenderWindow(vtkRenderWindow aren)
        {
            // aren must be non-null, because its native pointer is read first.
            IntPtr __aren = aren.GetNativePointer();
            IntPtr ret =  m_instance;
            unsafe
            {
                // The render window argument is downcast before this interactor is, so a wrong
                // argument type throws before this wrapper's own pointer is checked.
                global::vtkRenderWindow* aren_inst = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)__aren.ToPointer());
                if (aren_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only native pointers cross the boundary here. The managed aren wrapper is not
                // stored by this class.
                Module1.vtkRenderWindowInteractor_SetRenderWindow_24( inst,  aren_inst);
            }
        }

        //----------------------------------------------------------------------------
        public int DestroyTimer(int timerId)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // timerId is passed unchanged to native code, and the native int result is
                // returned as is; the (int) cast on the next line does not change the value.
                int ret_tmp =  Module1.vtkRenderWindowInteractor_DestroyTimer_25( inst, timerId);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Create and destroy timers. The action here is platform specific.
        ///</summary>
        public int CreateRepeatingTimer(uint duration)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // duration is unsigned, so no negative value can be passed. The returned int is
                // the native timer id, which the methods taking timerId accept.
                int ret_tmp =  Module1.vtkRenderWindowInteractor_CreateRepeatingTimer_26( inst, duration);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        ///<summary>
        /// Create and destroy timers. The action here is platform specific.
        ///</summary>
        public int CreateOneShotTimer(uint duration)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Same call shape as CreateRepeatingTimer; only the native entry differs.
                int ret_tmp =  Module1.vtkRenderWindowInteractor_CreateOneShotTimer_27( inst, duration);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        public int IsOneShotTimer(int timerId)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native int is returned as is and is not converted to bool, so callers
                // compare it against zero themselves.
                int ret_tmp =  Module1.vtkRenderWindowInteractor_IsOneShotTimer_28( inst, timerId);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        public uint GetTimerDuration(int timerId)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The duration comes back in the same unsigned type that the two create methods
                // accept.
                uint ret_tmp =  Module1.vtkRenderWindowInteractor_GetTimerDuration_29( inst, timerId);
                uint __retval = (uint)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        public int ResetTimer(int timerId)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Forwards timerId and returns the native int result unchanged.
                int ret_tmp =  Module1.vtkRenderWindowInteractor_ResetTimer_30( inst, timerId);
                int __retval = (int)(ret_tmp);
                return __retval;
            }
        }

        //----------------------------------------------------------------------------
        public void HideCursor()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // HideCursor and ShowCursor each make one native call and keep no managed flag, so
                // this wrapper cannot report whether the cursor is currently hidden.
                Module1.vtkRenderWindowInteractor_HideCursor_31( inst);
            }
        }

        //----------------------------------------------------------------------------
        public void ShowCursor()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Forwards to the native show-cursor entry; calling it without an earlier
                // HideCursor still makes the call.
                Module1.vtkRenderWindowInteractor_ShowCursor_32( inst);
            }
        }

        //----------------------------------------------------------------------------
        public void FlyTo(vtkRenderer ren, double x, double y, double z)
        {
            // ren must be non-null, because its native pointer is read before any native call.
            IntPtr __ren = ren.GetNativePointer();
            IntPtr ret =  m_instance;
            unsafe
            {
                // A wrapper that does not hold a native renderer throws here, before this
                // interactor is checked.
                global::vtkRenderer* ren_inst = Module1.vtkRenderer_SafeDownCast((global::vtkObjectBase*)__ren.ToPointer());
                if (ren_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // x, y and z are passed as doubles in the order given, with no managed validation.
                Module1.vtkRenderWindowInteractor_FlyTo_33( inst,  ren_inst, x, y, z);
            }
        }

        //----------------------------------------------------------------------------
        public void FlyToImage(vtkRenderer ren, double x, double y)
        {
            // ren must be non-null for the same reason as in FlyTo.
            IntPtr __ren = ren.GetNativePointer();
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderer* ren_inst = Module1.vtkRenderer_SafeDownCast((global::vtkObjectBase*)__ren.ToPointer());
                if (ren_inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Unlike FlyTo, only x and y are passed; both go to native code unchanged.
                Module1.vtkRenderWindowInteractor_FlyToImage_34( inst,  ren_inst, x, y);
            }
        }

        //----------------------------------------------------------------------------
        public void SetEventInformation(int x, int y, int ctrl, int shift, sbyte keycode, int repeatcount, string keysym)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                // keysym is copied into unmanaged ANSI memory before the downcast. A null keysym
                // gives a zero pointer, which reaches native code as a null char pointer.
                sbyte* __ascii_arg6 = (sbyte*)Marshal.StringToHGlobalAnsi(keysym).ToPointer();
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native call receives the copied buffer, which is freed on the next line, so
                // native code can use that pointer only for the duration of this call.
                Module1.vtkRenderWindowInteractor_SetEventInformation_35( inst, x, y, ctrl, shift, keycode, repeatcount,  __ascii_arg6);
                // FreeHGlobal matches the StringToHGlobalAnsi allocation above; freeing a zero
                // pointer from a null keysym does nothing.
                Marshal.FreeHGlobal(new IntPtr(__ascii_arg6));
            }
        }

        //----------------------------------------------------------------------------
        public void SetEventInformationFlipY(int x, int y, int ctrl, int shift, sbyte keycode, int repeatcount, string keysym)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                // Uses the same copy-then-free handling of keysym as SetEventInformation.
                sbyte* __ascii_arg6 = (sbyte*)Marshal.StringToHGlobalAnsi(keysym).ToPointer();
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The arguments are the same as in SetEventInformation; only the native entry that
                // receives them differs.
                Module1.vtkRenderWindowInteractor_SetEventInformationFlipY_36( inst, x, y, ctrl, shift, keycode, repeatcount,  __ascii_arg6);
                Marshal.FreeHGlobal(new IntPtr(__ascii_arg6));
            }
        }

        //----------------------------------------------------------------------------
        public void SetKeyEventInformation(int ctrl, int shift, sbyte keycode, int repeatcount, string keysym)
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                // keysym is copied to unmanaged ANSI memory here as well and freed after the
                // native call.
                sbyte* __ascii_arg4 = (sbyte*)Marshal.StringToHGlobalAnsi(keysym).ToPointer();
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Sets only the key fields, with no x or y position, unlike the other two event
                // setters.
                Module1.vtkRenderWindowInteractor_SetKeyEventInformation_37( inst, ctrl, shift, keycode, repeatcount,  __ascii_arg4);
                Marshal.FreeHGlobal(new IntPtr(__ascii_arg4));
            }
        }

        //----------------------------------------------------------------------------
        public vtkObserverMediator GetObserverMediator()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkRenderWindowInteractor* inst = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native mediator pointer is returned without a null check here.
                global::vtkObserverMediator* ret_tmp = Module1.vtkRenderWindowInteractor_GetObserverMediator_38( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                // A new vtkObserverMediator wrapper is built on each call, so two calls give two
                // distinct managed objects over whatever pointer native code returns.
                vtkObserverMediator __result_wrapped = new vtkObserverMediator(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public vtkRenderWindowInteractor() : base(false)
        {
            // __created records whether the native interactor was created and attached, so the
            // finally block knows whether to clean up.
            bool __created = false;
            try
            {
                unsafe
                {
                    IntPtr __ptr = new IntPtr(Module1.vtkRenderWindowInteractor_New());
                    // SetNativePointer stores the new pointer that every later method reads back
                    // from m_instance.
                    SetNativePointer(__ptr);
                }
                __created = true;
            }
            finally
            {
                // Runs only if creation or attachment threw; the exception still propagates after
                // the base dispose.
                if( !__created)
                    base.Dispose(true);
            }
        }

        //----------------------------------------------------------------------------
        public vtkRenderWindowInteractor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        
        //----------------------------------------------------------------------------
        public vtkRenderWindowInteractor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
            // When disposing, __RegisterDerivedClasses runs first, and the base release follows in
            // finally so it happens even if that call throws.
            if(disposing)
            {
                try
                {
                    {
                        // Called only on the disposing path, never on the finalizer path.
                        __RegisterDerivedClasses();
                    }
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The finalizer path skips __RegisterDerivedClasses and goes straight to the base
                // class.
                base.Dispose(false);
            }
        }
    }
}
