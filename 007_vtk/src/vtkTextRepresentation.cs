/*
 * Wraps a native text representation. Its methods downcast m_instance with
 * Module1.vtkTextRepresentationDownCast, throw ApplicationException on zero, and then forward to
 * Module1. Strings cross the boundary as ANSI: SetText copies the managed string into an unmanaged
 * buffer for the call and frees it afterwards, and GetText copies the native text back into a
 * managed string. Two event handlers pass an observed object, an event id and an opaque pointer
 * straight to the native side.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkTextRepresentation : vtkBorderRepresentation
  {
    public new string GetClassName()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTextRepresentationDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr =  Module1.GetClassName(p);
      return Marshal.PtrToStringAnsi(sptr);
    }

    /// <summary>
    /// Each call returns a fresh managed wrapper around the pointer from the native NewInstance.
    /// </summary>
    public new vtkTextRepresentation NewInstance()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTextRepresentationDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.NewInstance(p);
      return new vtkTextRepresentation(sptr, false);
    }

    /// <summary>
    /// The generic object downcast must succeed before the type-specific one whose result is
    /// wrapped.
    /// </summary>
    public static new vtkTextRepresentation SafeDownCast(vtkObject o)
    {
      
      IntPtr sptr;

      IntPtr intptr_t = o.GetNativePointer();
      IntPtr p = Module1.vtkObjectDownCast(intptr_t);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sptr = Module1.vtkTextRepresentationDownCast(p);
      return new vtkTextRepresentation(sptr, false);
    }

    /// <summary>
    /// The text actor is downcast before this representation, so an argument of the wrong type
    /// throws first.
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

      IntPtr p1 = Module1.vtkTextRepresentationDownCast(ip);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetTextActor(p1,  p);
    }

    public void SetText(string text)
    {
      IntPtr sptr;

      // StringToHGlobalAnsi allocates an unmanaged ANSI copy of text. The buffer lives only until
      // FreeHGlobal below, which runs after the native call returns.
      IntPtr sptr1 = Marshal.StringToHGlobalAnsi(text);

      sptr = sptr1;
      IntPtr ip = this.m_instance;
      IntPtr p = Module1.vtkTextRepresentationDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetText(p,  sptr);
      Marshal.FreeHGlobal (sptr);
    }

    /// <summary>
    /// Hides the base GetText. The native pointer is copied into a managed string, and a zero
    /// pointer gives null.
    /// </summary>
    public new string GetText()
    {
      IntPtr sptr;
      IntPtr  ip;
      
      ip = this.m_instance;

      IntPtr p = Module1.vtkTextRepresentationDownCast(ip);
      if (p == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr p1 = Module1.GetText(p);
      sptr =  p1;
      return Marshal.PtrToStringAnsi(sptr);
    }

    
    /// <summary>
    /// obj is downcast as a generic object and this instance as a text representation. enumEvent
    /// and p are forwarded untouched.
    /// </summary>
    public void ExecuteTextPropertyModifiedEvent(vtkObject obj, uint enumEvent, IntPtr p)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = obj.GetNativePointer();
      IntPtr p1 = Module1.vtkObjectDownCast(intptr_t);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p2 = Module1.vtkTextRepresentationDownCast(ip);
      if (p2 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.ExecuteTextPropertyModifiedEvent(p2,  p1,  enumEvent, p);
    }

    /// <summary>
    /// Uses the same argument flow as the text property handler, but calls the text actor entry
    /// point.
    /// </summary>
    public void ExecuteTextActorModifiedEvent(vtkObject obj, uint enumEvent, IntPtr p)
    {
      
      IntPtr  ip;

      IntPtr intptr_t = obj.GetNativePointer();
      IntPtr p1 = Module1.vtkObjectDownCast(intptr_t);
      if (p1 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      ip = this.m_instance;

      IntPtr p2 = Module1.vtkTextRepresentationDownCast(ip);
      if (p2 == IntPtr.Zero)
      {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.ExecuteTextActorModifiedEvent(p2,  p1,  enumEvent, p);
    }

    /// <summary>
    /// The native representation is created after a base constructor that skips setup. A failure
    /// before success is set disposes the wrapper in finally.
    /// </summary>
    public vtkTextRepresentation() : base(false)
    {
      bool success = false;
      try
      {
          this.SetNativePointer(Module1.new_vtkTextRepresentation());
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

    public vtkTextRepresentation(bool donothing) : base(donothing)
    {
    }

    public vtkTextRepresentation(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Holds no resources of its own, and forwards the disposing flag to the base.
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
