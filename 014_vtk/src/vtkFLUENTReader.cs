/*
 * Exposes a native FLUENT reader, derived from the multiblock data set algorithm wrapper, to
 * managed code. Besides class name, cloning and casting, it lets callers count and name the
 * reader's cell arrays, read or set each one's status by name, and switch all of them on or off at
 * once. It can also get or set a byte-order value as an int or read it as a string. Each call
 * first resolves the stored native pointer to the FLUENT reader type and throws
 * ApplicationException when that fails. Name arguments are copied into unmanaged ANSI buffers for
 * the native call and freed right after it.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkFLUENTReader : vtkMultiBlockDataSetAlgorithm
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFLUENTReader_GetClassName(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public new vtkFLUENTReader NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFLUENTReader_NewInstance(mel));
                return new vtkFLUENTReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// A null o throws NullReferenceException at the cast. The typed native cast result is
        /// wrapped only when it is not null; otherwise null is returned.
        /// </summary>
        public static new vtkFLUENTReader SafeDownCast(vtkObject o) {
          IntPtr ptr = ((vtkObjectBase)o).GetNativePointer();
          unsafe
          {
            MangledVTK.vtkObject* mscr = MangledVTKPInvoke.vtkObjectDownCast(ptr.ToPointer());
            if (mscr != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFLUENTReader_SafeDownCast(mscr));
                if (tptr == IntPtr.Zero)
                  return null;
                return new vtkFLUENTReader(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// Returns the native count unchanged. No value is cached on the managed side, so each call
        /// asks the native reader again.
        /// </summary>
        public int GetNumberOfCellArrays() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                int tptr = (int)MangledVTKPInvoke.vtkFLUENTReader_GetNumberOfCellArrays(mel);
                return tptr;
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }
 
        /// <summary>
        /// index is passed through with no range check here. PtrToStringAnsi copies the returned C
        /// string, and a null native pointer yields null rather than a string.
        /// </summary>
        public string GetCellArrayName(int index) {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFLUENTReader_GetCellArrayName(mel, index));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public int GetCellArrayStatus(string name) {
          // name is copied into an unmanaged ANSI buffer that the native lookup reads; the int
          // status it returns is handed back unchanged.
          IntPtr mscr_name = Marshal.StringToHGlobalAnsi(name);
          unsafe { var mscr_name_sbyte = (sbyte*)mscr_name.ToPointer();
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                int tptr = (int)MangledVTKPInvoke.vtkFLUENTReader_GetCellArrayStatus(mel, mscr_name_sbyte);
                      // Rebuilds an IntPtr for the same buffer and frees it once the native call
                      // has returned, before the status goes back to the caller.
                      IntPtr mscr_name_cleanup = new IntPtr(mscr_name_sbyte);
                      Marshal.FreeHGlobal(mscr_name_cleanup);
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
        /// The native side looks up the cell array by name, and status is passed through unchanged.
        /// Nothing is returned, so whether the name matched is not reported here.
        /// </summary>
        public void SetCellArrayStatus(string name, int status) {
          IntPtr mscr_name = Marshal.StringToHGlobalAnsi(name);
          unsafe { var mscr_name_sbyte = (sbyte*)mscr_name.ToPointer();
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                    MangledVTKPInvoke.vtkFLUENTReader_SetCellArrayStatus(mel, mscr_name_sbyte, status);
                // The name buffer is freed only after the native setter returns, since that call
                // reads the string from it.
                IntPtr mscr_name_cleanup = new IntPtr(mscr_name_sbyte);
                Marshal.FreeHGlobal(mscr_name_cleanup);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }
      }

        /// <summary>
        /// Forwards one native call that covers every cell array at once, so no name lookup or
        /// string marshalling is needed.
        /// </summary>
        public void DisableAllCellArrays() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                    MangledVTKPInvoke.vtkFLUENTReader_DisableAllCellArrays(mel);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// Mirror of DisableAllCellArrays, forwarding a single native call with no argument besides
        /// the object.
        /// </summary>
        public void EnableAllCellArrays() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                    MangledVTKPInvoke.vtkFLUENTReader_EnableAllCellArrays(mel);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// Uses a dedicated native setter, so the caller does not supply the int value that
        /// SetDataByteOrder takes.
        /// </summary>
        public void SetDataByteOrderToBigEndian() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                    MangledVTKPInvoke.vtkFLUENTReader_SetDataByteOrderToBigEndian(mel);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// Counterpart of SetDataByteOrderToBigEndian, also with no int value for the caller to
        /// supply.
        /// </summary>
        public void SetDataByteOrderToLittleEndian() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                    MangledVTKPInvoke.vtkFLUENTReader_SetDataByteOrderToLittleEndian(mel);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// Reads the current byte-order value back from the native reader as an int, with no
        /// mapping on the managed side.
        /// </summary>
        public int GetDataByteOrder() {
          int ret;
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                ret = (int) MangledVTKPInvoke.vtkFLUENTReader_GetDataByteOrder(mel);
                return ret;
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// arg0 goes to the native setter unchanged; managed code does not check it against any set
        /// of values.
        /// </summary>
        public void SetDataByteOrder(int arg0) {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                    MangledVTKPInvoke.vtkFLUENTReader_SetDataByteOrder(mel, arg0);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public string GetDataByteOrderAsString() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFLUENTReader* mel = MangledVTKPInvoke.vtkFLUENTReaderDownCast(ptr.ToPointer());
            if (mel != null)
              {
                // The native reader supplies the byte order as a C string, which PtrToStringAnsi
                // copies into a managed string.
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFLUENTReader_GetDataByteOrderAsString(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public vtkFLUENTReader() : base(false)
        {
          bool success = false;
          try {
            // The native FLUENT reader is allocated here. If allocation or SetNativePointer
            // throws, success stays false and the finally block disposes the partial wrapper.
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkFLUENTReader_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkFLUENTReader(bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// NewInstance and SafeDownCast use this constructor to wrap a pointer from a native call,
        /// passing bConst false in both cases.
        /// </summary>
        public vtkFLUENTReader(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void DisposeAll()
        {
        }

        protected override void Dispose(bool disposing)
        {
          if(disposing)
          {
            // The class-level cleanup in this try is empty, so Dispose(true) reduces to
            // base.Dispose(true) from the finally.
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
