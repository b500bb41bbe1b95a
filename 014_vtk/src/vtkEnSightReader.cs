/*
 * Managed wrapper for the native EnSight reader, the class that the EnSight 6 and Gold wrappers
 * here derive from. It offers class name lookup and cloning, each through a downcast of the stored
 * native pointer that throws ApplicationException on failure. Its constructors either create a
 * native object or adopt an existing one.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkEnSightReader : vtkGenericEnSightReader
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightReader* mel = MangledVTKPInvoke.vtkEnSightReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightReader_GetClassName(mel));
                // PtrToStringAnsi copies the native class name into a managed string.
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public new vtkEnSightReader NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightReader* mel = MangledVTKPInvoke.vtkEnSightReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightReader_NewInstance(mel));
                return new vtkEnSightReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// A new native EnSight reader is created here. On any throw before success is set, the
        /// finally block disposes this wrapper.
        /// </summary>
        public vtkEnSightReader() : base(false)
        {
          bool success = false;
          try {
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkEnSightReader_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkEnSightReader(bool donothing) : base(donothing)
        {
        }

        public vtkEnSightReader(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void DisposeAll()
        {
        }

        protected override void Dispose(bool disposing)
        {
          if(disposing)
          {
            // DisposeAll runs inside try so that base.Dispose(true) in the finally still happens
            // if it throws.
            try {
              {
                DisposeAll();
              }
          } finally {
            base.Dispose(true);
          }
        } else {
          base.Dispose(false);
        }
        }
    }
}
