/*
 * Wraps a native scalar-tree object and exposes only its class name and the creation of another
 * instance, besides construction and disposal. Both methods cast m_instance to the native type
 * first and throw ApplicationException when the cast gives zero. The native pointer itself is
 * stored in the vtkObject base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  /// <summary>
  ///    provides searching capability on scalar values
  /// </summary>
  public class vtkScalarTree : vtkObject
  {

      /// <summary>
      /// The class name is copied out of native memory by PtrToStringAnsi; the method hides the
      /// base version instead of overriding it.
      /// </summary>
      public new string GetClassName()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkScalarTree* tmp_ptr1 = Module1.bxm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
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
      public new vtkScalarTree NewInstance()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkScalarTree* tmp_ptr1 = Module1.bxm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // The native result is wrapped in a new vtkScalarTree with bConst false; the
                // current wrapper is unchanged.
                global::vtkScalarTree* tmp_ptr2 = Module1.bxn((global::vtkScalarTree*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkScalarTree(tmp_ptr3, false);
            }
      }

    /// <summary>
    /// tmp_own turns true only after SetNativePointer returns, so a throw during native creation
    /// triggers Dispose(true) in the finally block before the exception leaves the constructor.
    /// </summary>
    public vtkScalarTree() : 
            base(false)
        {
            bool tmp_own = false;
            try
            {
                unsafe
                {
                    IntPtr tmp_ptr0 = new System.IntPtr(Module1.vm());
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


        public vtkScalarTree(bool donothing) : 
            base(donothing)
        {
        }


        public vtkScalarTree(IntPtr native, bool bConst) : 
            base(native,bConst)
        {
        }
        private void ReleaseManagedResources ()
        {
        }

        /// <summary>
        /// Managed cleanup runs only when disposing is true, and base.Dispose(true) sits in finally
        /// so the native side is released even if that cleanup throws.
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
