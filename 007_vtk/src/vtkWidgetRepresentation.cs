/*
 * Wraps a native widget representation, derived from vtkProp, for managed use.
 * vtkAbstractWidget.GetRepresentation returns it and vtkAffineRepresentation extends it.
 * GetClassName and NewInstance downcast the held pointer and throw ApplicationException on a zero
 * result. Disposal runs ReleaseManagedState inside try/finally, so the base is disposed with true
 * even if that step throws.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkWidgetRepresentation : vtkProp
    {
        // Internal function to return the typename of the class.
        public string GetClassName()
        {
            unsafe
            {
                IntPtr representation = NativeMethods.vtkWidgetRepresentation_SafeDownCast(m_instance);
                if (representation == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                IntPtr ptr2 = new IntPtr((void*)NativeMethods.vtkObjectBase_GetClassName(representation));
                // The name is read from the native object, so for a derived native object such as
                // an affine representation it can be the derived class name.
                return Marshal.PtrToStringAnsi(ptr2);
            }
        }

        public new vtkWidgetRepresentation NewInstance()
        {
            IntPtr representation = NativeMethods.vtkWidgetRepresentation_SafeDownCast(m_instance);
            if (representation == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            return new vtkWidgetRepresentation(NativeMethods.vtkWidgetRepresentation_NewInstance(representation), false);
        }

        public vtkWidgetRepresentation()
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
                throw;
            }
            finally
            {
                // error is only true when NewAbstractInstance or SetNativePointer threw, so a
                // successful construction never reaches base.Dispose here.
                if (error) 
                    base.Dispose(true);
            }
        }

        public vtkWidgetRepresentation(bool donothing)
            : base(donothing) { }

        public vtkWidgetRepresentation(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

#region Dispose

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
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
                // The false path skips ReleaseManagedState and goes straight to the base.
                base.Dispose(false);
            }
        }

        private void ReleaseManagedState()
        {
        }

#endregion

    }
}
