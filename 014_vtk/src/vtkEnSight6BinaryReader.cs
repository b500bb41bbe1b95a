/*
 * Gives managed code a handle on a native EnSight 6 binary reader object. Each instance method
 * reads the stored native pointer, casts it to the native reader type through the interop layer,
 * and then does one of two things. If the cast succeeds it forwards the call; if the cast gives
 * null it throws ApplicationException. The parameterless constructor creates the native object and
 * stores its pointer, while the other two constructors leave setup to the base class, one of them
 * wrapping a pointer that already exists. Both Dispose paths end in the base class.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkEnSight6BinaryReader : vtkEnSightReader
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSight6BinaryReader* mel = MangledVTKPInvoke.vtkEnSight6BinaryReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                // The native call returns a C string pointer; PtrToStringAnsi copies its
                // characters into a new managed string.
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSight6BinaryReader_GetClassName(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public new vtkEnSight6BinaryReader NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSight6BinaryReader* mel = MangledVTKPInvoke.vtkEnSight6BinaryReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSight6BinaryReader_NewInstance(mel));
                // The pointer returned by the native NewInstance call is wrapped in a new managed
                // object built with bConst false.
                return new vtkEnSight6BinaryReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        } 
        public static new vtkEnSight6BinaryReader SafeDownCast(vtkObject o) {
          IntPtr ptr = ((vtkObjectBase)o).GetNativePointer();
          unsafe
          {
            // The argument's pointer is first checked as a generic native object. A failure there
            // throws, and only a success reaches the typed cast below.
            MangledVTK.vtkObject* mscr = MangledVTKPInvoke.vtkObjectDownCast(ptr.ToPointer());
            if (mscr != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSight6BinaryReader_SafeDownCast(mscr));
                return new vtkEnSight6BinaryReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public vtkEnSight6BinaryReader() : base(false)
        {
          bool success = false;
          try {
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkEnSight6BinaryReader_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkEnSight6BinaryReader(bool donothing) : base(donothing)
        {
        }

        public vtkEnSight6BinaryReader(IntPtr native, bool bConst) : base(native, bConst)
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
