/*
 * Exposes a native abstract widget to managed code. Each method first downcasts the wrapper's
 * native pointer to the widget class and throws ApplicationException on a zero result. It then
 * calls the matching NativeMethods function. Getters wrap returned pointers in new managed
 * wrappers with bConst false. Construction and disposal follow the same pattern as the other
 * wrappers in this namespace.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkAbstractWidget : vtkInteractorObserver
    {
        // Internal function to return the typename of the class.
        public string GetClassName()
        {
            unsafe
            {
                IntPtr widget = NativeMethods.vtkAbstractWidget_SafeDownCast(m_instance);
                if (widget == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                // The native class name comes back as a char pointer, and Marshal.PtrToStringAnsi
                // copies it into a managed string up to its terminating zero.
                IntPtr ptr2 = new IntPtr((void*)NativeMethods.vtkObjectBase_GetClassName(widget));
                return Marshal.PtrToStringAnsi(ptr2);
            }
        }

        public new vtkAbstractWidget NewInstance()
        {
            IntPtr widget = NativeMethods.vtkAbstractWidget_SafeDownCast(m_instance);
            if (widget == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            return new vtkAbstractWidget(NativeMethods.vtkAbstractWidget_NewInstance(widget), false);
        }

        public vtkWidgetEventTranslator GetEventTranslator()
        {
            IntPtr widget = NativeMethods.vtkAbstractWidget_SafeDownCast(m_instance);
            if (widget == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Each call builds a fresh vtkWidgetEventTranslator wrapper around the returned
            // pointer, so two calls give two distinct managed objects.
            return new vtkWidgetEventTranslator(NativeMethods.vtkAbstractWidget_GetEventTranslator(widget), false);
        }

        public void Render()
        {
            IntPtr widget = NativeMethods.vtkAbstractWidget_SafeDownCast(m_instance);
            if (widget == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            NativeMethods.vtkAbstractWidget_Render(widget);
        }

        public void SetParent(vtkAbstractWidget parent)
        {
            // The parent is checked before this widget, so a parent of the wrong native class
            // fails before this widget is touched. A null parent throws NullReferenceException at
            // GetNativePointer.
            IntPtr parentWidget = NativeMethods.vtkAbstractWidget_SafeDownCast(parent.GetNativePointer());
            if (parentWidget == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            IntPtr widget = NativeMethods.vtkAbstractWidget_SafeDownCast(m_instance);
            if (widget == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            NativeMethods.vtkAbstractWidget_SetParent(widget, parentWidget);
        }

        public vtkWidgetRepresentation GetRepresentation()
        {
            IntPtr widget = NativeMethods.vtkAbstractWidget_SafeDownCast(m_instance);
            if (widget == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // As with the translator getter, the returned pointer is handed to a new
            // vtkWidgetRepresentation wrapper, and this code makes no copy of the native object.
            return new vtkWidgetRepresentation(NativeMethods.vtkAbstractWidget_GetRepresentation(widget), false);
        }

        public vtkAbstractWidget()
            : base(false)
        {
            bool error = false;
            try
            {
                SetNativePointer(NativeMethods.NewAbstractInstance());
            }
            catch
            {
                error = true;
                // The bare throw keeps the original exception and stack, and the finally block
                // then disposes the base because error was set.
                throw;
            }
            finally
            {
                if (error) 
                    base.Dispose(true);
            }
        }

        public vtkAbstractWidget(bool donothing)
            : base(donothing) { }

        public vtkAbstractWidget(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

#region Dispose

        /// <summary>
        /// Both branches forward the same flag, so true and false reach the base unchanged.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                base.Dispose(true);
            }
            else
            {
                base.Dispose(false);
            }
        }

#endregion

    }
}
