/*
 * Exposes a native EnSight 6 reader object to managed callers as a thin wrapper. Every method
 * takes the native pointer held by the wrapper, casts it to the native reader type and forwards to
 * the matching interop function. A null cast result ends in an ApplicationException instead of a
 * call on the wrong object. Construction either creates a fresh native reader or wraps a given
 * pointer, and both disposal paths hand off to the base class.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkEnSight6Reader : vtkEnSightReader
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSight6Reader* mel = MangledVTKPInvoke.vtkEnSight6ReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSight6Reader_GetClassName(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// Asks the native object for a new instance and wraps the returned pointer in a new
        /// managed object; this wrapper's own pointer is left as it is.
        /// </summary>
        public new vtkEnSight6Reader NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSight6Reader* mel = MangledVTKPInvoke.vtkEnSight6ReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSight6Reader_NewInstance(mel));
                return new vtkEnSight6Reader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }
 
        public static new vtkEnSight6Reader SafeDownCast(vtkObject o) {
          IntPtr ptr = ((vtkObjectBase)o).GetNativePointer();
          unsafe
          {
            MangledVTK.vtkObject* mscr = MangledVTKPInvoke.vtkObjectDownCast(ptr.ToPointer());
            if (mscr != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSight6Reader_SafeDownCast(mscr));
                return new vtkEnSight6Reader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public vtkEnSight6Reader() : base(false)
        {
          bool success = false;
          // success is set only after the pointer is stored. Any exception from creation or
          // SetNativePointer leaves it false, so the finally block disposes this partly built
          // wrapper before the exception moves on.
          try {
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkEnSight6Reader_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkEnSight6Reader(bool donothing) : base(donothing)
        {
        }

        public vtkEnSight6Reader(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void DisposeAll()
        {
        }

        protected override void Dispose(bool disposing)
        {
          if(disposing)
          {
            try {
              {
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
