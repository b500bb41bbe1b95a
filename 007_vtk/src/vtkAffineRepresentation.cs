/*
 * Wraps a native affine representation, a specialisation of vtkWidgetRepresentation, for managed
 * code. GetClassName and NewInstance downcast the held pointer to the affine class before use and
 * throw ApplicationException when the cast returns zero. The default constructor allocates through
 * NewAbstractInstance inside a try/catch/finally that disposes the base if allocation fails. The
 * other two constructors defer to the base.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkAffineRepresentation : vtkWidgetRepresentation
    {
        // Internal function to return the typename of the class.
        public string GetClassName()
        {
            unsafe
            {
                IntPtr representation = NativeMethods.vtkAffineRepresentation_SafeDownCast(m_instance);
                if (representation == IntPtr.Zero)
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                IntPtr ptr2 = new IntPtr((void*)NativeMethods.vtkObjectBase_GetClassName(representation));
                return Marshal.PtrToStringAnsi(ptr2);
            }
        }

        public new vtkAffineRepresentation NewInstance()
        {
            IntPtr representation = NativeMethods.vtkAffineRepresentation_SafeDownCast(m_instance);
            if (representation == IntPtr.Zero)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Asks the native object for a fresh instance of its own class and wraps it with
            // bConst false. The new keyword lets this return type replace the base one.
            return new vtkAffineRepresentation(NativeMethods.vtkAffineRepresentation_NewInstance(representation), false);
        }

        public vtkAffineRepresentation()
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
                if (error) 
                    base.Dispose(true);
            }
        }

        public vtkAffineRepresentation(bool donothing)
            : base(donothing) { }

        public vtkAffineRepresentation(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

#region Dispose

        /// <summary>
        /// Either flag value is passed through unchanged, so disposal depends entirely on the base
        /// class.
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
