/*
 * Wraps a native checkerboard image filter for managed code, adding class-name lookup,
 * new-instance creation and downcasting to what vtkThreadedImageAlgorithm provides. Every method
 * first resolves m_instance to the native checkerboard class and throws ApplicationException if
 * that yields null. Constructors create or wrap the native object, and cleanup is left to the base
 * class.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public unsafe class vtkImageCheckerboard : vtkThreadedImageAlgorithm
    {
      public new string GetClassName()
      {
        global::vtkImageCheckerboard* tmp = Module1.vtkImageCheckerboard_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* tmp2 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)tmp));
        IntPtr tmp3 = new IntPtr(tmp2);
        return Marshal.PtrToStringAnsi(tmp3);
      }

      /// <summary>
      /// Wraps the pointer returned by the native NewInstance call in a new managed object with
      /// bConst false.
      /// </summary>
      public vtkImageCheckerboard NewInstance()
      {
        global::vtkImageCheckerboard* tmp = Module1.vtkImageCheckerboard_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageCheckerboard* tmp2 = Module1.vtkImageCheckerboard_NewInstance_10(tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageCheckerboard tmp4 = new vtkImageCheckerboard(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// Two casts run in order. Only the first, to vtkObject, is checked and can throw; the second
      /// gives the pointer that is wrapped.
      /// </summary>
      public static new vtkImageCheckerboard SafeDownCast(vtkObject o)
      {
        global::vtkObject* tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageCheckerboard* tmp2 = Module1.vtkImageCheckerboard_SafeDownCast((global::vtkObjectBase*)tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageCheckerboard tmp4 = new vtkImageCheckerboard(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// Because the flag is set only after attachment succeeds, any exception from creation makes
      /// the finally block dispose the partly built wrapper before the exception propagates.
      /// </summary>
      public vtkImageCheckerboard() : base(false)
      {
        bool tmp0_ = false;
        try
        {
          IntPtr tmp = new IntPtr((void*)Module1.vtkImageCheckerboard_New_1());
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

      public vtkImageCheckerboard([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }

      public vtkImageCheckerboard(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }

      private void ReleaseManaged()
      {
      }

      /// <summary>
      /// base.Dispose is placed in finally, so the base class always gets to release its resources.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
        try
        {
          if(disposing == true)
          {
          }
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
    }
}
