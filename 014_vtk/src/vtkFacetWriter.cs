/*
 * Wraps a native facet writer, derived from the poly data algorithm wrapper, so managed code can
 * create, clone, cast and dispose it and start a write. Every instance call reads the stored
 * native pointer and downcasts it to the native writer type. If the downcast gives null, the call
 * throws ApplicationException. Write takes no arguments, so any input or destination it uses comes
 * from state already held by the native object.
 */
using System;
using System.Runtime.InteropServices;
using MangledVTK;

namespace vtk
{
    public class vtkFacetWriter : vtkPolyDataAlgorithm
    {
        public new string GetClassName() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFacetWriter* mel = MangledVTKPInvoke.vtkFacetWriterDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFacetWriter_GetClassName(mel));
                return Marshal.PtrToStringAnsi(tptr);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public new vtkFacetWriter NewInstance() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFacetWriter* mel = MangledVTKPInvoke.vtkFacetWriterDownCast(ptr.ToPointer());
            if (mel != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFacetWriter_NewInstance(mel));
                return new vtkFacetWriter(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public static new vtkFacetWriter SafeDownCast(vtkObject o) {
          IntPtr ptr = ((vtkObjectBase)o).GetNativePointer();
          unsafe
          {
            // The cast to a generic native object must succeed first, or ApplicationException is
            // thrown. The typed cast result is then wrapped with bConst false.
            MangledVTK.vtkObject* mscr = MangledVTKPInvoke.vtkObjectDownCast(ptr.ToPointer());
            if (mscr != null)
              {
                IntPtr tptr = new IntPtr( MangledVTKPInvoke.vtkFacetWriter_SafeDownCast(mscr));
                return new vtkFacetWriter(tptr, false);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        /// <summary>
        /// Forwards straight to the native Write with no arguments and returns nothing, so no
        /// failure inside it is reported through a return value here.
        /// </summary>
        public void Write() {
          IntPtr ptr = this.GetNativePointer();
          unsafe
          {
            MangledVTK.vtkFacetWriter* mel = MangledVTKPInvoke.vtkFacetWriterDownCast(ptr.ToPointer());
            if (mel != null)
              {
                    MangledVTKPInvoke.vtkFacetWriter_Write(mel);
              }
            else
            {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
          }
        }

        public vtkFacetWriter() : base(false)
        {
          bool success = false;
          try {
            // Allocates the native writer. A throw before success is set makes the finally block
            // dispose the wrapper.
            System.IntPtr ptr = (System.IntPtr)MangledVTK.MangledVTKPInvoke.vtkFacetWriter_new();
            this.SetNativePointer(ptr);
          success = true;
          } finally {
            if(!success) {
                this.Dispose(true);
            }
          }
        }

        public vtkFacetWriter(bool donothing) : base(donothing)
        {
        }

        public vtkFacetWriter(IntPtr native, bool bConst) : base(native, bConst)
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
            // Runs in finally so base disposal still happens if class cleanup in the try throws.
            base.Dispose(true);
          }
        } else {
          base.Dispose(false);
        }
        }
    }
}
