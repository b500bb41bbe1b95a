/*
 * Wraps a native tensor probe widget. Each method downcasts the pointer in m_instance with
 * Module1.vtkTensorProbeWidgetDownCast, throws ApplicationException on a zero result, and forwards
 * to Module1. Its one specific operation attaches a tensor probe representation by passing that
 * object's downcast pointer alongside the widget's.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkTensorProbeWidget : vtkAbstractWidget
  {
    /// <summary>
    /// The native class name is copied into a managed string by PtrToStringAnsi.
    /// </summary>
    public new string GetClassName()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTensorProbeWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr =  Module1.GetClassName(p);
      return Marshal.PtrToStringAnsi(sptr);
    }

    public new vtkTensorProbeWidget NewInstance()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTensorProbeWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.NewInstance(p);
      return new vtkTensorProbeWidget(sptr, false);
    }

    /// <summary>
    /// The argument must pass a generic object downcast, which throws on zero, before the
    /// widget-type downcast whose result is wrapped.
    /// </summary>
    public static new vtkTensorProbeWidget SafeDownCast(vtkObject o)
    {
      
      IntPtr sptr;

      IntPtr intptr_t = o.GetNativePointer();
      IntPtr p = Module1.vtkObjectDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.vtkTensorProbeWidgetDownCast(p);
      return new vtkTensorProbeWidget(sptr, false);
    }

    /// <summary>
    /// The representation is checked before this widget, so a wrong argument type throws first. A
    /// null r fails at GetNativePointer.
    /// </summary>
    public void SetRepresentation(vtkTensorProbeRepresentation r)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = r.GetNativePointer();
      IntPtr p = Module1.vtkTensorProbeRepresentationDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p1 = Module1.vtkTensorProbeWidgetDownCast(ip);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetRepresentation(p1,  p);
    }
    
    /// <summary>
    /// Creates the native widget after telling the base not to. On any failure, finally disposes
    /// this wrapper before the exception leaves.
    /// </summary>
    public vtkTensorProbeWidget() : base(false)
    {
      bool success = false;
      try
      {
          this.SetNativePointer(Module1.new_vtkTensorProbeWidget());
          success = true;
      }
      finally
      {
          if (!success)
          {
              this.Dispose(true);
          }
      }
    }

    public vtkTensorProbeWidget(bool donothing) : base(donothing)
    {
    }

    public vtkTensorProbeWidget(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Only defers to the base Dispose, passing the same flag.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
          try
          {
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
