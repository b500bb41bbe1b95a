/*
 * Wraps a native rectilinear-grid source so managed code can read its class name, create another
 * instance, and get or set its rectilinear-grid output. Each member casts m_instance to the native
 * source type and throws ApplicationException if the cast yields zero. It then calls the native
 * member and wraps any returned pointer in a new managed object with bConst false. The constructor
 * stores a native pointer in the base class, and Dispose hands cleanup to the base.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkRectilinearGridSource : vtkSource
  {

      /// <summary>
      /// The name bytes are copied into a managed string by PtrToStringAnsi. The method is declared
      /// new, so it is chosen by the static type of the reference, not by the object's runtime
      /// type.
      /// </summary>
      public new string GetClassName()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridSource* tmp_ptr1 = Module1.bxe((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* tmp_ptr2 = Module1.vo((global::vtkObjectBase*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp_ptr3);
            }
      }

      /// <summary>
      ///  Construct a new copy of this object.
      /// </summary>
      public new vtkRectilinearGridSource NewInstance()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridSource* tmp_ptr1 = Module1.bxe((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // The returned pointer goes into a new wrapper; this source's own m_instance is
                // not changed.
                global::vtkRectilinearGridSource* tmp_ptr2 = Module1.bxf((global::vtkRectilinearGridSource*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGridSource(tmp_ptr3, false);
            }
      }

      /// <summary>
      ///  Get the output of this source.
      /// </summary>
      public vtkRectilinearGrid GetOutput(int idx)
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridSource* tmp_ptr1 = Module1.bxe((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // idx is passed to the native call unchanged, so its valid range is decided there.
                // Each call returns a new vtkRectilinearGrid wrapper.
                global::vtkRectilinearGrid* tmp_ptr2 = Module1.bxg((global::vtkRectilinearGridSource*)tmp_ptr1, idx);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGrid(tmp_ptr3, false);
            }
      }

      public vtkRectilinearGrid GetOutput()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridSource* tmp_ptr1 = Module1.bxe((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Same as the indexed overload, except that the native overload without an index
                // is called.
                global::vtkRectilinearGrid* tmp_ptr2 = Module1.bxg((global::vtkRectilinearGridSource*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGrid(tmp_ptr3, false);
            }
      }

      /// <summary>
      ///  Set the output of this source.
      /// </summary>
      public void SetOutput(vtkRectilinearGrid output)
      {
            // The output grid is checked before this source. A null output throws
            // NullReferenceException, and a zero cast throws ApplicationException, in both cases
            // before the native setter runs.
            IntPtr tmp_ptr0 = output.GetNativePointer();
            unsafe
            {
                global::vtkRectilinearGrid* tmp_ptr1 = Module1.bwu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkRectilinearGridSource* tmp_ptr3 = Module1.bxe((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // This call is reached only when both pointers are non-zero.
                Module1.bxh((global::vtkRectilinearGridSource*)tmp_ptr3, (global::vtkRectilinearGrid*)tmp_ptr1);
            }
      }

    /// <summary>
    /// tmp_own is set only after SetNativePointer succeeds; if anything before that throws,
    /// Dispose(true) releases what the wrapper holds and the exception continues to the caller.
    /// </summary>
    public vtkRectilinearGridSource() : 
            base(false)
        {
            bool tmp_own = false;
            try
            {
                unsafe
                {
                    IntPtr tmp_ptr0 = new System.IntPtr(Module1.wc());
                    SetNativePointer(tmp_ptr0);
                }
              tmp_own = true;
          }
          finally
          {
              if( !tmp_own )
              {
                  Dispose(true);
              }
          }
    }


        public vtkRectilinearGridSource(bool donothing) : 
            base(donothing)
        {
        }


        /// <summary>
        /// Wraps a native pointer that already exists; this is the constructor NewInstance and
        /// GetOutput use.
        /// </summary>
        public vtkRectilinearGridSource(IntPtr native, bool bConst) : 
            base(native,bConst)
        {
        }
        private void ReleaseManagedResources ()
        {
        }

        /// <summary>
        /// On the disposing path, base.Dispose(true) runs in a finally block so the native side is
        /// released even if managed cleanup throws; the finalizer path goes straight to
        /// base.Dispose(false).
        /// </summary>
        protected override void Dispose ([MarshalAs (UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    //managed resource cleanup goes here
                    ReleaseManagedResources();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
  }

}
