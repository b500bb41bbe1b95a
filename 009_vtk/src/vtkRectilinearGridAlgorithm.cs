/*
 * Wraps a native rectilinear-grid algorithm object in a managed class so callers can read its
 * class name, create another instance, reach its outputs and inputs, and connect input data
 * objects. Each member takes a native pointer, either the stored m_instance or an argument's
 * GetNativePointer(), and passes it through a Module1 cast call. When that cast yields zero the
 * member throws ApplicationException; otherwise it calls the native operation and wraps any
 * returned pointer in a new managed wrapper with bConst false. The native pointer held by the base
 * class is the only shared state. It is set by the parameterless constructor or handed in through
 * the IntPtr constructor, and Dispose passes cleanup on to the base.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkRectilinearGridAlgorithm : vtkAlgorithm
  {

      /// <summary>
      /// Returns the native class name. The sbyte* result is read by Marshal.PtrToStringAnsi, which
      /// copies the bytes up to the first zero into a new managed string, so the string stays valid
      /// after the call returns. Because the method uses new rather than override, a call made
      /// through a vtkAlgorithm reference runs the base version instead of this one.
      /// </summary>
      public new string GetClassName()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                // A zero result means m_instance does not refer to this native class. The method
                // stops here with ApplicationException before any native member is called, and
                // every other instance method in the class does the same.
                global::vtkRectilinearGridAlgorithm* tmp_ptr1 = Module1.bwm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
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
      public new vtkRectilinearGridAlgorithm NewInstance()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridAlgorithm* tmp_ptr1 = Module1.bwm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // The new native object comes from the current one, but the current wrapper and
                // its m_instance are left untouched; the caller gets a separate managed wrapper.
                global::vtkRectilinearGridAlgorithm* tmp_ptr2 = Module1.bwn((global::vtkRectilinearGridAlgorithm*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGridAlgorithm(tmp_ptr3, false);
            }
      }

      /// <summary>
      /// This method is static, so it accepts any vtkObject wrapper; if o is null, GetNativePointer
      /// throws NullReferenceException before any native call. The pointer is first checked for
      /// zero at the vtkObject level, then narrowed to this class and wrapped. The result is a new
      /// managed wrapper, and o itself is unchanged.
      /// </summary>
      public static vtkRectilinearGridAlgorithm SafeDownCast(vtkObject o)
      {
            IntPtr tmp_ptr0 = o.GetNativePointer();
            unsafe
            {
                global::vtkObject* tmp_ptr1 = Module1.wj((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkRectilinearGridAlgorithm* tmp_ptr2 = Module1.bwm((global::vtkObjectBase*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGridAlgorithm(tmp_ptr3, false);
            }
      }

      /// <summary>
      /// arg0 is forwarded to the native side unchanged, so any range check on the index happens
      /// there. Each call builds a new vtkRectilinearGrid wrapper, so two calls return two distinct
      /// managed objects even when the native grid is the same.
      /// </summary>
      public vtkRectilinearGrid GetOutput(int arg0)
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridAlgorithm* tmp_ptr1 = Module1.bwm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkRectilinearGrid* tmp_ptr2 = Module1.bwp((global::vtkRectilinearGridAlgorithm*)tmp_ptr1, arg0);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGrid(tmp_ptr3, false);
            }
      }

      public vtkRectilinearGrid GetOutput()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridAlgorithm* tmp_ptr1 = Module1.bwm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Takes the same path as the indexed overload, but calls the native overload that
                // takes no index.
                global::vtkRectilinearGrid* tmp_ptr2 = Module1.bwp((global::vtkRectilinearGridAlgorithm*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGrid(tmp_ptr3, false);
            }
      }

      public vtkDataObject GetInput(int port)
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridAlgorithm* tmp_ptr1 = Module1.bwm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Returns the input as a general vtkDataObject wrapper; use
                // GetRectilinearGridInput to get the grid-typed view of a port.
                global::vtkDataObject* tmp_ptr2 = Module1.bwq((global::vtkRectilinearGridAlgorithm*)tmp_ptr1, port);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkDataObject(tmp_ptr3, false);
            }
      }

      public vtkDataObject GetInput()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridAlgorithm* tmp_ptr1 = Module1.bwm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // This is the index-free counterpart of GetInput(int) and also wraps the result as
                // a plain vtkDataObject.
                global::vtkDataObject* tmp_ptr2 = Module1.bwq((global::vtkRectilinearGridAlgorithm*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkDataObject(tmp_ptr3, false);
            }
      }

      public vtkRectilinearGrid GetRectilinearGridInput(int port)
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridAlgorithm* tmp_ptr1 = Module1.bwm((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Same cast check as GetInput, but the native call returns a vtkRectilinearGrid
                // pointer, which is wrapped with the grid type.
                global::vtkRectilinearGrid* tmp_ptr2 = Module1.bwr((global::vtkRectilinearGridAlgorithm*)tmp_ptr1, port);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGrid(tmp_ptr3, false);
            }
      }

      /// <summary>
      /// The order of checks matters here. The data object's pointer is checked before this
      /// instance's pointer. A null arg1 therefore throws NullReferenceException, and a zero cast
      /// throws ApplicationException, in both cases before the native setter runs, so the
      /// connection is not altered. arg0 is forwarded unchanged as the port index.
      /// </summary>
      public void SetInput(int arg0, vtkDataObject arg1)
      {
            IntPtr tmp_ptr0 = arg1.GetNativePointer();
            unsafe
            {
                global::vtkDataObject* tmp_ptr1 = Module1.xu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkRectilinearGridAlgorithm* tmp_ptr3 = Module1.bwm((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // This line runs only when both casts gave non-zero pointers, so the native setter
                // never receives a zero algorithm or data-object pointer from this wrapper.
                Module1.bws((global::vtkRectilinearGridAlgorithm*)tmp_ptr3, arg0, (global::vtkDataObject*)tmp_ptr1);
            }
      }

      public void SetInput(vtkDataObject arg0)
      {
            IntPtr tmp_ptr0 = arg0.GetNativePointer();
            unsafe
            {
                global::vtkDataObject* tmp_ptr1 = Module1.xu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkRectilinearGridAlgorithm* tmp_ptr3 = Module1.bwm((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Same checks and order as the indexed overload; only the port argument is left
                // out of the native call.
                Module1.bws((global::vtkRectilinearGridAlgorithm*)tmp_ptr3, (global::vtkDataObject*)tmp_ptr1);
            }
      }

      public void AddInput(int arg0, vtkDataObject arg1)
      {
            IntPtr tmp_ptr0 = arg1.GetNativePointer();
            unsafe
            {
                global::vtkDataObject* tmp_ptr1 = Module1.xu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkRectilinearGridAlgorithm* tmp_ptr3 = Module1.bwm((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Checks are made in the same order as in SetInput(int, vtkDataObject), but the
                // call goes to a separate native operation, not the one SetInput uses.
                Module1.bwt((global::vtkRectilinearGridAlgorithm*)tmp_ptr3, arg0, (global::vtkDataObject*)tmp_ptr1);
            }
      }

      public void AddInput(vtkDataObject arg0)
      {
            IntPtr tmp_ptr0 = arg0.GetNativePointer();
            unsafe
            {
                global::vtkDataObject* tmp_ptr1 = Module1.xu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkRectilinearGridAlgorithm* tmp_ptr3 = Module1.bwm((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Index-free form of AddInput; it also fails before the native call when either
                // cast gives zero.
                Module1.bwt((global::vtkRectilinearGridAlgorithm*)tmp_ptr3, (global::vtkDataObject*)tmp_ptr1);
            }
      }

    /// <summary>
    /// Creates a new native object and adopts its pointer. tmp_own becomes true only after
    /// SetNativePointer returns. If the native creation or SetNativePointer throws, the finally
    /// block runs Dispose(true) to release what the wrapper already holds, and the exception still
    /// reaches the caller.
    /// </summary>
    public vtkRectilinearGridAlgorithm() : 
            base(false)
        {
            bool tmp_own = false;
            try
            {
                unsafe
                {
                    IntPtr tmp_ptr0 = new System.IntPtr(Module1.bwo());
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
        /// Runs only the base constructor with the given flag; no native object is created here.
        /// </summary>
        public vtkRectilinearGridAlgorithm(bool donothing) : 
            base(donothing)
        {
        }


        /// <summary>
        /// Wraps an existing native pointer. Every member of this class that returns a wrapper of
        /// this type builds it through this constructor with bConst false.
        /// </summary>
        public vtkRectilinearGridAlgorithm(IntPtr native, bool bConst) : 
            base(native,bConst)
        {
        }
        /// <summary>
        /// This hook is empty. Dispose(true) calls it before the base cleanup, so any managed
        /// fields added to this class should be released here.
        /// </summary>
        private void ReleaseManagedResources ()
        {
        }

        /// <summary>
        /// disposing is true for an explicit Dispose and false on the finalizer path. MarshalAs U1
        /// marshals the bool as a single byte.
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
                    // Placed in finally so the base class still releases the native side even if
                    // managed cleanup throws.
                    base.Dispose(true);
                }
            }
            else
            {
                // The finalizer path skips managed cleanup, because other managed objects may
                // already have been finalized at that point.
                base.Dispose(false);
            }
        }
  }

}
