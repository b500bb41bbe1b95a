/*
 * Wraps a native EnSight master server reader, derived from the generic EnSight reader wrapper
 * rather than from vtkEnSightReader. Besides the usual class name, clone and cast members, it
 * forwards two queries: one takes a piece number and the other tests a file name. Each call
 * resolves the stored native pointer to the master server reader type and throws
 * ApplicationException when that fails. The file name is copied into unmanaged ANSI memory for the
 * native call and released right after that call.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkEnSightMasterServerReader : vtkGenericEnSightReader
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightMasterServerReader* mel = MangledVTKPInvoke.vtkEnSightMasterServerReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightMasterServerReader_GetClassName(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public new vtkEnSightMasterServerReader NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightMasterServerReader* mel = MangledVTKPInvoke.vtkEnSightMasterServerReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightMasterServerReader_NewInstance(mel));
                return new vtkEnSightMasterServerReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public static new vtkEnSightMasterServerReader SafeDownCast(vtkObject o) {
          IntPtr ptr = ((vtkObjectBase)o).GetNativePointer();
          unsafe
          {
            MangledVTK.vtkObject* mscr = MangledVTKPInvoke.vtkObjectDownCast(ptr.ToPointer());
            if (mscr != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkEnSightMasterServerReader_SafeDownCast(mscr));
                return new vtkEnSightMasterServerReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// The piece number goes to the native side unchanged, and the int result comes back as is,
        /// with no check in managed code.
        /// </summary>
        public int DetermineFileName(int piece) {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightMasterServerReader* mel = MangledVTKPInvoke.vtkEnSightMasterServerReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                int tptr = (int)MangledVTKPInvoke.vtkEnSightMasterServerReader_DetermineFileName(mel, piece);
                return tptr;
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }
 
        public int CanReadFile(string fname) {
          // StringToHGlobalAnsi allocates unmanaged memory holding an ANSI copy of fname; the
          // native reader reads from that buffer, not from the managed string.
          IntPtr mscr_fname = Marshal.StringToHGlobalAnsi(fname);
          unsafe { var mscr_fname_sbyte = (sbyte*)mscr_fname.ToPointer();
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkEnSightMasterServerReader* mel = MangledVTKPInvoke.vtkEnSightMasterServerReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                int tptr = (int)MangledVTKPInvoke.vtkEnSightMasterServerReader_CanReadFile(mel, mscr_fname_sbyte);
                      // The sbyte pointer is turned back into an IntPtr for the same buffer so
                      // FreeHGlobal can release it. This happens after the native call has
                      // finished reading it and before the result is returned.
                      IntPtr mscr_fname_cleanup = new IntPtr(mscr_fname_sbyte);
                      Marshal.FreeHGlobal(mscr_fname_cleanup);
                      return tptr;
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }
      }

        /// <summary>
        /// Creates the native master server reader and stores its pointer. A throw before success
        /// is set makes the finally block dispose the wrapper.
        /// </summary>
        public vtkEnSightMasterServerReader() : base(false)
        {
          bool success = false;
          try {
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkEnSightMasterServerReader_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkEnSightMasterServerReader(bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Adopts a native pointer made elsewhere, as NewInstance and SafeDownCast do, and passes
        /// bConst through to the base class.
        /// </summary>
        public vtkEnSightMasterServerReader(IntPtr native, bool bConst) : base(native, bConst)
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
