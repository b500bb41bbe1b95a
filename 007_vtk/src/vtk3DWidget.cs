/*
 * Wraps a native widget object for managed code. Each call downcasts the held native pointer to
 * the widget class, throws ApplicationException when the cast yields zero, and then forwards to a
 * NativeMethods entry. Constructors either allocate through NewAbstractInstance, do nothing, or
 * adopt an existing pointer, and Dispose passes its flag straight to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtk3DWidget : vtkInteractorObserver
    {
        // Internal function to return the typename of the class.
        public string GetClassName()
        {
            unsafe
            {
                // A zero result means the held pointer is not of this native class, so the error
                // is raised before any native call uses it.
                IntPtr widget = NativeMethods.vtk3DWidget_SafeDownCast(m_instance);
                if (widget == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                IntPtr ptr2 = new IntPtr((void*)NativeMethods.vtkObjectBase_GetClassName(widget));
                return Marshal.PtrToStringAnsi(ptr2);
            }
        }

        public new vtk3DWidget NewInstance()
        {
            IntPtr widget = NativeMethods.vtk3DWidget_SafeDownCast(m_instance);
            if (widget == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // The new native object is adopted with bConst false, and the new keyword hides the
            // base NewInstance so callers get this wrapper type.
            return new vtk3DWidget(NativeMethods.vtk3DWidget_NewInstance(widget), false);
        }

        public vtk3DWidget()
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
                // The catch runs before the finally, so error is already true there and the partly
                // built wrapper is disposed before the exception leaves the constructor.
                throw;
            }
            finally
            {
                if (error) 
                    base.Dispose(true);
            }
        }

        public vtk3DWidget(bool donothing)
            : base(donothing) { }

        public vtk3DWidget(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

#region Dispose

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
