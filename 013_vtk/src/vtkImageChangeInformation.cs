/*
 * Wraps a native image filter, exposing to managed code only its class name, new-instance creation
 * and downcasting on top of what vtkImageAlgorithm provides. Each call resolves m_instance to the
 * native class and throws ApplicationException when the cast fails. Constructors either create a
 * native object or wrap an existing pointer.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    public unsafe class vtkImageChangeInformation : vtkImageAlgorithm
    {
      public new string GetClassName()
      {
        global::vtkImageChangeInformation* tmp = Module1.vtkImageChangeInformation_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* tmp2 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)tmp));
        IntPtr tmp3 = new IntPtr(tmp2);
        return Marshal.PtrToStringAnsi(tmp3);
      }

      public vtkImageChangeInformation NewInstance()
      {
        global::vtkImageChangeInformation* tmp = Module1.vtkImageChangeInformation_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageChangeInformation* tmp2 = Module1.vtkImageChangeInformation_NewInstance_8(tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageChangeInformation tmp4 = new vtkImageChangeInformation(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// Casts first to the native vtkObject, throwing ApplicationException on failure, then to
      /// this class. The second result is wrapped with bConst false.
      /// </summary>
      public static new vtkImageChangeInformation SafeDownCast(vtkObject o)
      {
        global::vtkObject* tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageChangeInformation* tmp2 = Module1.vtkImageChangeInformation_SafeDownCast((global::vtkObjectBase*)tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageChangeInformation tmp4 = new vtkImageChangeInformation(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// tmp0_ becomes true only after SetNativePointer returns, so a throw from native creation or
      /// attachment leads the finally block to dispose the partly built wrapper.
      /// </summary>
      public vtkImageChangeInformation() : base(false)
      {
        bool tmp0_ = false;
        try
        {
          IntPtr tmp = new IntPtr((void*)Module1.vtkImageChangeInformation_New_1());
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

      public vtkImageChangeInformation([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }

      /// <summary>
      /// Wraps an existing native pointer rather than creating one; the NewInstance and
      /// SafeDownCast results come through here.
      /// </summary>
      public vtkImageChangeInformation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }

      private void ReleaseManaged()
      {
      }

      /// <summary>
      /// base.Dispose runs in finally, so base cleanup happens whatever the disposing branch does.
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
