/*
 * Maps events to widget events on a native translator object. Each member downcasts the held
 * native pointer to the translator class, throws ApplicationException on a zero result, and
 * forwards to a NativeMethods call. SetTranslation, GetTranslation and RemoveTranslation come in
 * overloads keyed by a vtkEvent wrapper, by a numeric event id, or by an event id plus modifier,
 * key code, repeat count and key symbol. SetTranslation and GetTranslation can also be keyed by
 * event name strings. String arguments are copied into unmanaged ANSI buffers that live only for
 * the duration of the native call.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkWidgetEventTranslator : vtkObject
    {
        // Internal function to return the typename of the class.
        public string GetClassName()
        {
            unsafe
            {
                IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
                if (translator == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                // The native name is copied into a managed string, and this method allocates
                // nothing that needs freeing.
                IntPtr ptr2 = new IntPtr((void*)NativeMethods.vtkObjectBase_GetClassName(translator));
                return Marshal.PtrToStringAnsi(ptr2);
            }
        }

        public new vtkWidgetEventTranslator NewInstance()
        {
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            return new vtkWidgetEventTranslator(NativeMethods.vtkWidgetEventTranslator_NewInstance(translator), false);
        }

        public static new vtkWidgetEventTranslator SafeDownCast(vtkObject o)
        {
            // Two casts are made. The first is to the native object base class and must give a
            // nonzero pointer. The second is to the translator class, and its result is wrapped
            // with bConst false. A null o throws NullReferenceException at GetNativePointer.
            IntPtr obj = NativeMethods.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
            if (obj == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            return new vtkWidgetEventTranslator(NativeMethods.vtkWidgetEventTranslator_SafeDownCast(obj), false);
        }

        public void SetTranslation(vtkEvent VTKevent, uint widgetEvent)
        {
            // The event argument is downcast and checked before the translator, so a wrong event
            // type fails first. A null event throws NullReferenceException at GetNativePointer.
            IntPtr nativeEvent = NativeMethods.vtkEvent_SafeDownCast(((vtkObjectBase)VTKevent).GetNativePointer());
            if (nativeEvent == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            NativeMethods.vtkWidgetEventTranslator_SetTranslation(translator, nativeEvent, widgetEvent);
        }

        public void SetTranslation(uint VTKEvent, int modifier, sbyte keyCode, int repeatCount, string keySym, uint widgetEvent)
        {
            unsafe
            {
                // StringToHGlobalAnsi copies keySym into unmanaged memory as ANSI with a trailing
                // zero. A null keySym gives IntPtr.Zero, so the native side then receives a null
                // pointer.
                sbyte* ptr1 = (sbyte*)Marshal.StringToHGlobalAnsi(keySym).ToPointer();
                IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
                if (translator == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                NativeMethods.vtkWidgetEventTranslator_SetTranslation(translator, VTKEvent, modifier, keyCode, repeatCount, ptr1, widgetEvent);
                // The buffer is released only after the native call has returned, so the pointer
                // stays valid for the whole call and is not valid afterwards.
                Marshal.FreeHGlobal(new IntPtr((void*)ptr1));
                return;
            }
        }

        public void SetTranslation(string VTKEvent, string widgetEvent)
        {
            unsafe
            {
                // Both names are copied into separate unmanaged ANSI buffers, and both are freed
                // once the native call returns.
                sbyte* ptr1 = (sbyte*)Marshal.StringToHGlobalAnsi(VTKEvent).ToPointer();
                sbyte* ptr2 = (sbyte*)Marshal.StringToHGlobalAnsi(widgetEvent).ToPointer();
                IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
                if (translator == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                NativeMethods.vtkWidgetEventTranslator_SetTranslation(translator, ptr1, ptr2);
                Marshal.FreeHGlobal(new IntPtr((void*)ptr1));
                Marshal.FreeHGlobal(new IntPtr((void*)ptr2));
                return;
            }
        }

        public void SetTranslation(uint VTKEvent, uint widgetEvent)
        {
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // The numeric overload passes both ids straight through with no conversion.
            NativeMethods.vtkWidgetEventTranslator_SetTranslation(translator, VTKEvent, widgetEvent);
        }

        public uint GetTranslation(vtkEvent VTKEvent)
        {
            IntPtr nativeEvent = NativeMethods.vtkEvent_SafeDownCast(((vtkObjectBase)VTKEvent).GetNativePointer());
            if (nativeEvent == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // The uint result is returned exactly as the native call gives it, and this wrapper
            // does not interpret it.
            return NativeMethods.vtkWidgetEventTranslator_GetTranslation(translator, nativeEvent);
        }

        public uint GetTranslation(uint VTKEvent, int modifier, sbyte keyCode, int repeatCount, string keySym)
        {
            unsafe
            {
                sbyte* ptr1 = (sbyte*)Marshal.StringToHGlobalAnsi(keySym).ToPointer();
                IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
                if (translator == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                // The result is held in retVal so the keySym buffer can be freed before returning.
                uint retVal = NativeMethods.vtkWidgetEventTranslator_GetTranslation(translator, VTKEvent, modifier, keyCode, repeatCount, ptr1);
                Marshal.FreeHGlobal(new IntPtr((void*)ptr1));
                return retVal;
            }
        }

        public string GetTranslation(string VTKEvent)
        {
            unsafe
            {
                sbyte* ptr1 = (sbyte*)Marshal.StringToHGlobalAnsi(VTKEvent).ToPointer();
                IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
                if (translator == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                sbyte* ptr2 = NativeMethods.vtkWidgetEventTranslator_GetTranslation(translator, ptr1);
                // The input buffer is freed before the result is read, and the returned pointer is
                // not freed here. PtrToStringAnsi copies the result, and a null pointer yields
                // null.
                Marshal.FreeHGlobal(new IntPtr((void*)ptr1));
                return Marshal.PtrToStringAnsi(new IntPtr((void*)ptr2));
            }
        }

        public uint GetTranslation(uint VTKEvent)
        {
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            return NativeMethods.vtkWidgetEventTranslator_GetTranslation(translator, VTKEvent);
        }

        public int RemoveTranslation(uint VTKEvent)
        {
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // The int result from the native call is returned unchanged.
            return NativeMethods.vtkWidgetEventTranslator_RemoveTranslation(translator, VTKEvent);
        }

        public int RemoveTranslation(vtkEvent e)
        {
            IntPtr nativeEvent = NativeMethods.vtkEvent_SafeDownCast(((vtkObjectBase)e).GetNativePointer());
            if (nativeEvent == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            return NativeMethods.vtkWidgetEventTranslator_RemoveTranslation(translator, nativeEvent);
        }

        public int RemoveTranslation(uint VTKEvent, int modifier, sbyte keyCode, int repeatCount, string keySym)
        {
            unsafe
            {
                sbyte* ptr1 = (sbyte*)Marshal.StringToHGlobalAnsi(keySym).ToPointer();
                IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
                if (translator == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                // As in GetTranslation, the result is held until the keySym buffer has been freed.
                int retVal = NativeMethods.vtkWidgetEventTranslator_RemoveTranslation(translator, VTKEvent, modifier, keyCode, repeatCount, ptr1);
                Marshal.FreeHGlobal(new IntPtr((void*)ptr1));
                return retVal;
            }
        }

        public void ClearEvents()
        {
            IntPtr translator = NativeMethods.vtkWidgetEventTranslator_SafeDownCast(m_instance);
            if (translator == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // The clearing happens entirely in the native call, since this class declares no
            // fields of its own.
            NativeMethods.vtkWidgetEventTranslator_ClearEvents(translator);
        }

        public vtkWidgetEventTranslator()
            : base(false)
        {
            bool error = false;
            try
            {
                // Unlike the other wrappers here, this constructor allocates through
                // vtkWidgetEventTranslator_New rather than NewAbstractInstance. On failure the
                // catch marks error and the finally disposes the base.
                SetNativePointer(NativeMethods.vtkWidgetEventTranslator_New());
            }
            catch
            {
                error = true;
                throw;
            }
            finally
            {
                if (error) 
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// The donothing flag is passed to the base unchanged, and its effect is decided there.
        /// </summary>
        public vtkWidgetEventTranslator(bool donothing)
            : base(donothing) { }

        /// <summary>
        /// Adopts an existing native pointer. The getters, NewInstance and SafeDownCast use this
        /// with bConst false.
        /// </summary>
        public vtkWidgetEventTranslator(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

#region Dispose

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // The try/finally makes base.Dispose(true) run even if ReleaseManagedState throws.
                try
                {
                    ReleaseManagedState();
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

        /// <summary>
        /// Has an empty body, so disposing releases only what the base class releases.
        /// </summary>
        private void ReleaseManagedState()
        {
        }

#endregion

    }
}
