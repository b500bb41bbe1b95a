/*
 * Managed wrapper for a native EnSight Gold reader object. Before each call, methods resolve the
 * wrapper's stored pointer to the native Gold reader type. If that resolution gives null they
 * throw ApplicationException, so a wrapper holding the wrong native object fails instead of
 * calling through. New native readers come from the parameterless constructor, existing ones are
 * adopted through the IntPtr constructor, and teardown finishes in the base Dispose on both paths.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkEnSightGoldReader : vtkEnSightReader
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightGoldReader* mel = MangledVTKPInvoke.vtkEnSightGoldReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightGoldReader_GetClassName(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public new vtkEnSightGoldReader NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightGoldReader* mel = MangledVTKPInvoke.vtkEnSightGoldReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightGoldReader_NewInstance(mel));
                // The pointer returned by the native NewInstance call is wrapped in a new managed
                // object with bConst false; this wrapper's own pointer is not changed.
                return new vtkEnSightGoldReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

 
        public static new vtkEnSightGoldReader SafeDownCast(vtkObject o) {
          IntPtr ptr = ((vtkObjectBase)o).GetNativePointer();
          unsafe
          {
            MangledVTK.vtkObject* mscr = MangledVTKPInvoke.vtkObjectDownCast(ptr.ToPointer());
            if (mscr != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightGoldReader_SafeDownCast(mscr));
                return new vtkEnSightGoldReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public vtkEnSightGoldReader() : base(false)
        {
          bool success = false;
          try {
            // The native constructor's pointer is cast to IntPtr and stored. If either step
            // throws, success stays false and the finally block calls Dispose(true) on the partial
            // wrapper.
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkEnSightGoldReader_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkEnSightGoldReader(bool donothing) : base(donothing)
        {
        }

        public vtkEnSightGoldReader(IntPtr native, bool bConst) : base(native, bConst)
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
