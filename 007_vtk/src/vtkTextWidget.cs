/*
 * Wraps a native text widget. Each method downcasts m_instance through
 * Module1.vtkTextWidgetDownCast, throws ApplicationException on zero, and forwards to Module1. A
 * text representation or text actor is attached by passing its own downcast pointer next to the
 * widget's, and GetTextActor returns the current actor as a new managed wrapper.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkTextWidget : vtkBorderWidget
  {
    /// <summary>
    /// PtrToStringAnsi copies the native class name into a managed string.
    /// </summary>
    public new string GetClassName()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTextWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr =  Module1.GetClassName(p);
      return Marshal.PtrToStringAnsi(sptr);
    }

    public new vtkTextWidget NewInstance()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTextWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.NewInstance(p);
      return new vtkTextWidget(sptr, false);
    }

    /// <summary>
    /// The argument passes the generic object downcast, which throws on zero, before the widget
    /// downcast result is wrapped.
    /// </summary>
    public static new vtkTextWidget SafeDownCast(vtkObject o)
    {
      
      IntPtr sptr;

      IntPtr intptr_t = o.GetNativePointer();
      IntPtr p = Module1.vtkObjectDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.vtkTextWidgetDownCast(p);
      return new vtkTextWidget(sptr, false);
    }

    /// <summary>
    /// The representation is checked before the widget, and a null r throws at GetNativePointer
    /// before any native call.
    /// </summary>
    public void SetRepresentation(vtkTextRepresentation r)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = r.GetNativePointer();
      IntPtr p = Module1.vtkTextRepresentationDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p1 = Module1.vtkTextWidgetDownCast(ip);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetRepresentation(p1,  p);
    }

    /// <summary>
    /// Uses the same argument-first order as SetRepresentation, here with a text actor.
    /// </summary>
    public void SetTextActor(vtkTextActor textActor)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = textActor.GetNativePointer();
      IntPtr p = Module1.vtkTextActorDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p1 = Module1.vtkTextWidgetDownCast(ip);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetTextActor(p1,  p);
    }

    public vtkTextActor GetTextActor()
    {
      IntPtr _point;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTextWidgetDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // A new vtkTextActor wrapper with bConst false is built on every call, so two calls give
      // distinct managed objects even when the native actor is the same.
      _point = Module1.GetTextActor(p);
      return new vtkTextActor(_point, false);
    }
    
    /// <summary>
    /// Creates the native widget here after a base constructor told to skip setup. A failure leaves
    /// success false, and finally disposes the wrapper.
    /// </summary>
    public vtkTextWidget() : base(false)
    {
      bool success = false;
      try
      {
          this.SetNativePointer(Module1.new_vtkTextWidget());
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

    public vtkTextWidget(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer, and passes bConst to the base as given.
    /// </summary>
    public vtkTextWidget(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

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
