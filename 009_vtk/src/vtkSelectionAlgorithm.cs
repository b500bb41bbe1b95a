/*
 * Wraps a native selection algorithm and exposes its class name, a new instance, a checked
 * downcast, its selection outputs, and the setting of its input data objects. Each instance member
 * first casts m_instance to the native algorithm type and throws ApplicationException on a zero
 * result before any native member is called. Setters check their data-object argument before this
 * instance, so a bad argument fails without touching the native algorithm. Every returned pointer
 * is wrapped in a new managed object with bConst false, and the only stored state is the native
 * pointer in the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkSelectionAlgorithm : vtkAlgorithm
  {

      /// <summary>
      /// PtrToStringAnsi copies the class name bytes into a managed string. new hides rather than
      /// overrides the base method, so calls through a vtkAlgorithm reference run the base version.
      /// </summary>
      public new string GetClassName()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkSelectionAlgorithm* tmp_ptr1 = Module1.bxo((global::vtkObjectBase*)tmp_ptr0.ToPointer());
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
      public new vtkSelectionAlgorithm NewInstance()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkSelectionAlgorithm* tmp_ptr1 = Module1.bxo((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // The result wraps the native object returned here; the current wrapper keeps its
                // own m_instance.
                global::vtkSelectionAlgorithm* tmp_ptr2 = Module1.bxp((global::vtkSelectionAlgorithm*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkSelectionAlgorithm(tmp_ptr3, false);
            }
      }

      /// <summary>
      /// This method is static and takes any vtkObject; a null o fails with NullReferenceException
      /// at GetNativePointer. The pointer is checked for zero at the vtkObject level, then narrowed
      /// to this class and wrapped in a new object, while o stays unchanged.
      /// </summary>
      public static vtkSelectionAlgorithm SafeDownCast(vtkObject o)
      {
            IntPtr tmp_ptr0 = o.GetNativePointer();
            unsafe
            {
                global::vtkObject* tmp_ptr1 = Module1.wj((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkSelectionAlgorithm* tmp_ptr2 = Module1.bxo((global::vtkObjectBase*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkSelectionAlgorithm(tmp_ptr3, false);
            }
      }

      /// <summary>
      /// index is passed to the native call unchanged, so bounds are decided there. The result is
      /// wrapped as vtkSelection, and each call yields a distinct managed wrapper.
      /// </summary>
      public vtkSelection GetOutput(int index)
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkSelectionAlgorithm* tmp_ptr1 = Module1.bxo((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkSelection* tmp_ptr2 = Module1.bxq((global::vtkSelectionAlgorithm*)tmp_ptr1, index);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkSelection(tmp_ptr3, false);
            }
      }

      public vtkSelection GetOutput()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkSelectionAlgorithm* tmp_ptr1 = Module1.bxo((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Same path as the indexed overload, using the native overload that takes no
                // index.
                global::vtkSelection* tmp_ptr2 = Module1.bxq((global::vtkSelectionAlgorithm*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkSelection(tmp_ptr3, false);
            }
      }

      /// <summary>
      ///  Methods to set the input data object(s).
      /// </summary>
      public void SetInput(int index, vtkDataObject obj)
      {
            // The data object is checked first. A null obj throws NullReferenceException and a
            // zero cast throws ApplicationException, so the native setter is never reached and the
            // input at index stays as it was.
            IntPtr tmp_ptr0 = obj.GetNativePointer();
            unsafe
            {
                global::vtkDataObject* tmp_ptr1 = Module1.xu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkSelectionAlgorithm* tmp_ptr3 = Module1.bxo((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Reached only when both pointers passed the zero test; index is forwarded
                // unchanged.
                Module1.bxr((global::vtkSelectionAlgorithm*)tmp_ptr3, index, (global::vtkDataObject*)tmp_ptr1);
            }
      }

      public void SetInput(vtkDataObject obj)
      {
            IntPtr tmp_ptr0 = obj.GetNativePointer();
            unsafe
            {
                global::vtkDataObject* tmp_ptr1 = Module1.xu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkSelectionAlgorithm* tmp_ptr3 = Module1.bxo((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Index-free form of SetInput, with the same checks done in the same order.
                Module1.bxr((global::vtkSelectionAlgorithm*)tmp_ptr3, (global::vtkDataObject*)tmp_ptr1);
            }
      }

    /// <summary>
    /// tmp_own becomes true only after SetNativePointer returns. If the native creation or the
    /// pointer assignment throws, Dispose(true) in the finally block releases what the wrapper
    /// holds, and the exception still reaches the caller.
    /// </summary>
    public vtkSelectionAlgorithm() : 
            base(false)
        {
            bool tmp_own = false;
            try
            {
                unsafe
                {
                    IntPtr tmp_ptr0 = new System.IntPtr(Module1.bxs());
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


        /// <summary>
        /// Only the base constructor runs with the given flag; no native object is created.
        /// </summary>
        public vtkSelectionAlgorithm(bool donothing) : 
            base(donothing)
        {
        }


        /// <summary>
        /// Wraps a native pointer that already exists. NewInstance and SafeDownCast build their
        /// results through this constructor with bConst false.
        /// </summary>
        public vtkSelectionAlgorithm(IntPtr native, bool bConst) : 
            base(native,bConst)
        {
        }
        /// <summary>
        /// This hook is empty; Dispose(true) calls it before the base cleanup, so managed fields
        /// added to this class belong here.
        /// </summary>
        private void ReleaseManagedResources ()
        {
        }

        /// <summary>
        /// disposing is true for an explicit Dispose and false from the finalizer; U1 marshals the
        /// bool as a single byte.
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
                    // In finally so that the base releases the native object even if managed
                    // cleanup throws.
                    base.Dispose(true);
                }
            }
            else
            {
                // The finalizer path skips managed cleanup, because referenced managed objects may
                // already have been finalized.
                base.Dispose(false);
            }
        }
  }

}
