/*
 * Wraps a native iterate filter, the base of vtkImageDecomposeFilter, exposing class-name lookup
 * and new-instance creation on top of vtkThreadedImageAlgorithm. Each method casts m_instance to
 * the native class and throws ApplicationException when the cast yields null.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public unsafe class vtkImageIterateFilter : vtkThreadedImageAlgorithm
    {
      public new string GetClassName()
      {
        global::vtkImageIterateFilter* tmp = Module1.vtkImageIterateFilter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* tmp2 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)tmp));
        IntPtr tmp3 = new IntPtr(tmp2);
        return Marshal.PtrToStringAnsi(tmp3);
      }

      /// <summary>
      /// Wraps the new native instance with bConst false. vtkImageDecomposeFilter hides this method
      /// with its own version.
      /// </summary>
      public vtkImageIterateFilter NewInstance()
      {
        global::vtkImageIterateFilter* tmp = Module1.vtkImageIterateFilter_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageIterateFilter* tmp2 = Module1.vtkImageIterateFilter_NewInstance_5(tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageIterateFilter tmp4 = new vtkImageIterateFilter(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// Creates a native iterate filter. If creation or attachment throws, the flag stays false
      /// and the finally block disposes the wrapper.
      /// </summary>
      public vtkImageIterateFilter() : base(false)
      {
        bool tmp0_ = false;
        try
        {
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

      public vtkImageIterateFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }

      public vtkImageIterateFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }

      private void ReleaseManaged()
      {
      }

      /// <summary>
      /// Calls ReleaseManaged only when disposing is true; base.Dispose still runs in finally if
      /// that call throws.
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
