/*
 * Wraps a native EnSight Gold binary reader so managed code can ask its class name, clone it, cast
 * to it and dispose it. All instance calls follow one path: read the native pointer, downcast it
 * to the native Gold binary type, then call through or throw ApplicationException if the downcast
 * fails. The default constructor allocates the native reader. The pointer-taking constructor
 * adopts an existing one with the given bConst flag.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkEnSightGoldBinaryReader : vtkEnSightReader
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightGoldBinaryReader* mel = MangledVTKPInvoke.vtkEnSightGoldBinaryReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                // PtrToStringAnsi copies the native class name into a managed string.
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightGoldBinaryReader_GetClassName(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public new vtkEnSightGoldBinaryReader NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightGoldBinaryReader* mel = MangledVTKPInvoke.vtkEnSightGoldBinaryReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightGoldBinaryReader_NewInstance(mel));
                return new vtkEnSightGoldBinaryReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

 
        public static new vtkEnSightGoldBinaryReader SafeDownCast(vtkObject o) {
          IntPtr ptr = ((vtkObjectBase)o).GetNativePointer();
          unsafe
          {
            // Two casts happen in order: first the argument's pointer to a generic native object,
            // then that object to the Gold binary type. Only a failed first cast throws here.
            MangledVTK.vtkObject* mscr = MangledVTKPInvoke.vtkObjectDownCast(ptr.ToPointer());
            if (mscr != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightGoldBinaryReader_SafeDownCast(mscr));
                return new vtkEnSightGoldBinaryReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public vtkEnSightGoldBinaryReader() : base(false)
        {
          bool success = false;
          try {
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkEnSightGoldBinaryReader_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkEnSightGoldBinaryReader(bool donothing) : base(donothing)
        {
        }

        public vtkEnSightGoldBinaryReader(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void DisposeAll()
        {
        }

        protected override void Dispose(bool disposing)
        {
          if(disposing)
          {
            // The try body is empty, so disposing=true goes straight to base.Dispose(true) in the
            // finally. Any cleanup later added to the try still cannot skip the base call.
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
