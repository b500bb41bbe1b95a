/*
 * Wraps a native decompose filter, which derives from the iterate filter, for managed code. It
 * adds a dimensionality setter to the name lookup and new-instance creation. Each method resolves
 * m_instance to the native decompose class and throws ApplicationException on failure before
 * forwarding to Module1. Constructors create or wrap the native object, and disposal runs
 * ReleaseManaged before the base cleanup.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public unsafe class vtkImageDecomposeFilter : vtkImageIterateFilter
    {
      public new string GetClassName()
      {
        global::vtkImageDecomposeFilter* tmp = Module1.vtkImageDecomposeFilter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* tmp2 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)tmp));
        IntPtr tmp3 = new IntPtr(tmp2);
        return Marshal.PtrToStringAnsi(tmp3);
      }

      /// <summary>
      /// Declared with new, so it hides vtkImageIterateFilter.NewInstance. A call through a
      /// vtkImageIterateFilter reference returns that type's wrapper instead.
      /// </summary>
      public new vtkImageDecomposeFilter NewInstance()
      {
        global::vtkImageDecomposeFilter* tmp = Module1.vtkImageDecomposeFilter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageDecomposeFilter* tmp2 = Module1.vtkImageDecomposeFilter_NewInstance_7(tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageDecomposeFilter tmp4 = new vtkImageDecomposeFilter(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// dim is forwarded unchanged; any limits on its value are enforced in native code.
      /// </summary>
      public void SetDimensionality(int dim)
      {
        global::vtkImageDecomposeFilter* tmp = Module1.vtkImageDecomposeFilter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageDecomposeFilter_SetDimensionality(tmp, dim);
      }

      public vtkImageDecomposeFilter() : base(false)
      {
        bool tmp0_ = false;
        try
        {
          // tmp0_ is set only after SetNativePointer returns, so a failure in either call disposes
          // the partly built wrapper in the finally block.
          IntPtr tmp = new IntPtr((void*)Module1.vtkImageIterateFilter_New_2());
          base.SetNativePointer(tmp);
          tmp0_ = true;
        }
        finally
        {
          if(tmp0_ == false)
          {
            base.Dispose(true);
          }
        }
      }

      public vtkImageDecomposeFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }

      public vtkImageDecomposeFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }

      private void ReleaseManaged()
      {
      }

      /// <summary>
      /// ReleaseManaged runs only when disposing is true, while base.Dispose runs in finally in
      /// every case.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
        try
        {
          if(disposing == true)
          {
            ReleaseManaged();
          }
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
    }
}
