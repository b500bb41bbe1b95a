/*
 * Exposes a native hover widget and is the managed base of vtkBalloonWidget. Its methods resolve
 * the handle through Module1.uu and throw ApplicationException on zero. NewInstance and
 * SafeDownCast wrap native results in new vtkHoverWidget objects, and Dispose runs an empty
 * ReleaseManaged hook before the base Dispose.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkHoverWidget : vtkAbstractWidget
  {
    public new unsafe string GetClassName()
    {
      global::vtkHoverWidget* self;
      IntPtr namePtr;
      sbyte* name;
      self = Module1.uu((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      name = Module1.jt((global::vtkObjectBase*)(void*)self);
      namePtr = new IntPtr((void*)name);
      return Marshal.PtrToStringAnsi(namePtr);
    }

    /// <summary>
    /// Passes the resolved handle to uv and wraps the result with bConst false.
    /// </summary>
    public new unsafe vtkHoverWidget NewInstance()
    {
      global::vtkHoverWidget* self;
      IntPtr resultPtr;
      global::vtkHoverWidget* result;
      self = Module1.uu((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.uv(self);
      resultPtr = new IntPtr((void*)result);
      return new vtkHoverWidget(resultPtr, false);
    }

    /// <summary>
    /// Passes o's pointer through ke with a zero check, then through uu. Because this method is
    /// static and declared new, vtkBalloonWidget.SafeDownCast is a separate method that uses lz
    /// instead.
    /// </summary>
    public new static unsafe vtkHoverWidget SafeDownCast(vtkObject o)
    {
      global::vtkObject* obj;
      IntPtr resultPtr;
      global::vtkHoverWidget* result;
      obj = Module1.ke((global::vtkObjectBase*)(void*)((vtkObjectBase)o).GetNativePointer());
      if (new IntPtr((void*)obj) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.uu((global::vtkObjectBase*)(void*)obj);
      resultPtr = new IntPtr((void*)result);
      return new vtkHoverWidget(resultPtr, false);
    }

    /// <summary>
    /// Creates the native object with uw. If uw or SetNativePointer throws, succeeded stays false
    /// and the finally block disposes the wrapper.
    /// </summary>
    public unsafe vtkHoverWidget()
      : base(false)
    {
      IntPtr native;
      bool succeeded = false;
      try
      {
        native = new IntPtr((void*)Module1.uw());
        base.SetNativePointer(native);
        succeeded = true;
      }
      finally
      {
        if (!succeeded)
          base.Dispose(true);
      }
    }

    public vtkHoverWidget([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    public vtkHoverWidget(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void ReleaseManaged()
    {
    }

    /// <summary>
    /// vtkBalloonWidget's override calls base.Dispose and so reaches this method. Here
    /// ReleaseManaged runs inside try, so base.Dispose(true) runs even if it throws.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
        try
        {
          ReleaseManaged();
        }
        finally
        {
          base.Dispose(true);
        }
      else
        base.Dispose(false);
    }
  }
}
