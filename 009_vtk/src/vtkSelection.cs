/*
 * Wraps a native selection data object and offers its class name, a new instance, a checked
 * downcast from any vtkObject, its node count, and lookup of a selection from an information
 * vector. Instance methods cast m_instance to the native selection type and throw
 * ApplicationException on a zero result. The static methods cast their argument instead. Returned
 * native pointers are wrapped in new vtkSelection objects with bConst false.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkSelection : vtkDataObject
  {

      /// <summary>
      /// PtrToStringAnsi copies the class name into a new managed string; new hides the inherited
      /// method, so the static type of the reference decides which version runs.
      /// </summary>
      public new string GetClassName()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkSelection* tmp_ptr1 = Module1.bxt((global::vtkObjectBase*)tmp_ptr0.ToPointer());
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
      public new vtkSelection NewInstance()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkSelection* tmp_ptr1 = Module1.bxt((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkSelection* tmp_ptr2 = Module1.bxu((global::vtkSelection*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkSelection(tmp_ptr3, false);
            }
      }

      /// <summary>
      /// If o is null, GetNativePointer throws NullReferenceException. The pointer is then checked
      /// for zero at the vtkObject level before being narrowed to vtkSelection. The caller gets a
      /// new wrapper, and o is left unchanged.
      /// </summary>
      public static vtkSelection SafeDownCast(vtkObject o)
      {
            IntPtr tmp_ptr0 = o.GetNativePointer();
            unsafe
            {
                global::vtkObject* tmp_ptr1 = Module1.wj((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkSelection* tmp_ptr2 = Module1.bxt((global::vtkObjectBase*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkSelection(tmp_ptr3, false);
            }
      }

      /// <summary>
      ///  Returns the number of nodes in this selection.
      /// </summary>
      public uint GetNumberOfNodes()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkSelection* tmp_ptr1 = Module1.bxt((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // The count is returned as a uint, so it is never negative; a wrapper whose cast
                // fails throws instead of returning 0.
                return Module1.bxx((global::vtkSelection*)tmp_ptr1);
            }
      }

      /// <summary>
      /// v is checked as an information vector before the lookup, so a wrong-type v throws
      /// ApplicationException and a null v throws NullReferenceException. i is forwarded unchanged
      /// as the index within the vector.
      /// </summary>
      public static vtkSelection GetData(vtkInformationVector v, int i)
      {
            IntPtr tmp_ptr0 = v.GetNativePointer();
            unsafe
            {
                global::vtkInformationVector* tmp_ptr1 = Module1.aqs((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkSelection* tmp_ptr2 = Module1.bxy((global::vtkInformationVector*)tmp_ptr1, i);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkSelection(tmp_ptr3, false);
            }
      }

    /// <summary>
    /// Takes ownership of a new native object's pointer. If creation or SetNativePointer throws,
    /// the finally block disposes the wrapper, and the exception propagates.
    /// </summary>
    public vtkSelection() : 
            base(false)
        {
            bool tmp_own = false;
            try
            {
                unsafe
                {
                    IntPtr tmp_ptr0 = new System.IntPtr(Module1.bxw());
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


        public vtkSelection(bool donothing) : 
            base(donothing)
        {
        }


        public vtkSelection(IntPtr native, bool bConst) : 
            base(native,bConst)
        {
        }
        private void ReleaseManagedResources ()
        {
        }

        /// <summary>
        /// The disposing path runs the empty managed hook and then base.Dispose(true) in finally;
        /// the finalizer path only calls base.Dispose(false).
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
