/*
 * Wraps a native filter object and exposes its class name, a new instance, and an input typed as a
 * rectilinear grid. Each member casts m_instance to the native filter type, throws
 * ApplicationException when the cast yields zero, and then forwards to the native member. Returned
 * pointers are wrapped in new managed objects with bConst false. SetInput takes a
 * vtkRectilinearGrid and GetInput returns one, rather than a general data object.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  /// <summary>
  ///    Create polygonal data from assorted vtk dataset types.
  /// </summary>
  /// <remarks>
  ///   vtkRectilinearGridToPolyDataFilter is a filter to convert rectilinear
  /// grids to polygonal data. Since rectilinear grids are structured, no
  /// merging of coincidence points is necessary; the conversion process is
  /// therefore fast.
  /// </remarks>
  public class vtkRectilinearGridToPolyDataFilter : vtkPolyDataSource
  {

      /// <summary>
      /// PtrToStringAnsi copies the returned bytes into a new managed string. The new modifier
      /// means a call made through a base-class reference runs the base method instead.
      /// </summary>
      public new string GetClassName()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridToPolyDataFilter* tmp_ptr1 = Module1.bxi((global::vtkObjectBase*)tmp_ptr0.ToPointer());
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
      public new vtkRectilinearGridToPolyDataFilter NewInstance()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridToPolyDataFilter* tmp_ptr1 = Module1.bxi((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Builds a new wrapper around the native object this call returns; the current
                // filter wrapper is not modified.
                global::vtkRectilinearGridToPolyDataFilter* tmp_ptr2 = Module1.bxj((global::vtkRectilinearGridToPolyDataFilter*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGridToPolyDataFilter(tmp_ptr3, false);
            }
      }

      /// <summary>
      /// The grid argument is checked before this filter. A null input throws
      /// NullReferenceException, and a zero cast throws ApplicationException, both before the
      /// native setter is reached, so the filter's input is left as it was.
      /// </summary>
      public void SetInput(vtkRectilinearGrid input)
      {
            IntPtr tmp_ptr0 = input.GetNativePointer();
            unsafe
            {
                global::vtkRectilinearGrid* tmp_ptr1 = Module1.bwu((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                IntPtr tmp_ptr2 = m_instance;
                global::vtkRectilinearGridToPolyDataFilter* tmp_ptr3 = Module1.bxi((global::vtkObjectBase*)tmp_ptr2.ToPointer());
                if ((((IntPtr)tmp_ptr3) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.bxk((global::vtkRectilinearGridToPolyDataFilter*)tmp_ptr3, (global::vtkRectilinearGrid*)tmp_ptr1);
            }
      }

      /// <summary>
      ///  Specify the rectilinear grid to extract from.
      /// </summary>
      public vtkRectilinearGrid GetInput()
      {
            IntPtr tmp_ptr0 = m_instance;
            unsafe
            {
                global::vtkRectilinearGridToPolyDataFilter* tmp_ptr1 = Module1.bxi((global::vtkObjectBase*)tmp_ptr0.ToPointer());
                if ((((IntPtr)tmp_ptr1) == IntPtr.Zero))
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Each call builds a new vtkRectilinearGrid wrapper, so comparing two results with
                // reference equality gives false even when they wrap the same native grid.
                global::vtkRectilinearGrid* tmp_ptr2 = Module1.bxl((global::vtkRectilinearGridToPolyDataFilter*)tmp_ptr1);
                IntPtr tmp_ptr3 = new IntPtr(tmp_ptr2);
                return new vtkRectilinearGrid(tmp_ptr3, false);
            }
      }

    /// <summary>
    /// Adopts the pointer of a newly created native object. If creation or SetNativePointer throws,
    /// tmp_own stays false and the finally block disposes the partly built wrapper.
    /// </summary>
    public vtkRectilinearGridToPolyDataFilter() : 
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
                  // This cleanup runs only on the failure path; after a normal construction the
                  // wrapper keeps its native pointer.
                  Dispose(true);
              }
          }
    }


        public vtkRectilinearGridToPolyDataFilter(bool donothing) : 
            base(donothing)
        {
        }


        /// <summary>
        /// Wraps a native pointer that already exists; NewInstance creates its result through this
        /// constructor with bConst false.
        /// </summary>
        public vtkRectilinearGridToPolyDataFilter(IntPtr native, bool bConst) : 
            base(native,bConst)
        {
        }
        private void ReleaseManagedResources ()
        {
        }

        /// <summary>
        /// disposing true first runs the empty managed hook, then the base cleanup in finally;
        /// disposing false skips straight to the base cleanup.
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
