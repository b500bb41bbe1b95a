/*
 * Wraps a native composite-data pipeline. Instance members narrow m_instance through
 * vtkFiltering.SafeDownCast3 and throw ApplicationException on null before forwarding.
 * GetCompositeOutputData wraps the native object returned for a port as a plain vtkDataObject. The
 * static REQUIRES_TIME_DOWNSTREAM returns an information key wrapper without needing an instance.
 * Constructors and Dispose follow the same create, adopt or skip pattern and defer cleanup to the
 * base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkCompositeDataPipeline : vtkStreamingDemandDrivenPipeline
  {
    public string GetClassName()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast3(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ptr = (sbyte*) Module.Instance.vtkCommonCore.GetClassName(__basePointer);
      var __ret = Marshal.PtrToStringAnsi(new IntPtr(__ptr));
      return __ret;
    }

    public vtkCompositeDataPipeline NewInstance()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast3(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.NewInstance3(__basePointer);
      var __result0 = new IntPtr(__ret);
      return new vtkCompositeDataPipeline(__result0, false);
    }

    /// <summary>
    /// Only the first cast, vtkCommonCore.SafeDownCast, is checked; the SafeDownCast3 result is
    /// wrapped even if it is null.
    /// </summary>
    public static vtkCompositeDataPipeline SafeDownCast(vtkObject o)
    {
      IntPtr __o = o.GetNativePointer();
      var __ptr = Module.Instance.vtkCommonCore.SafeDownCast(__o.ToPointer());
      if (__ptr == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.SafeDownCast3(__ptr);
      var __result0 = new IntPtr(__ret);
      return new vtkCompositeDataPipeline(__result0, false);
    }

    /// <summary>
    /// port is forwarded without range checks. The result is wrapped as vtkDataObject with bConst
    /// false whatever its native class, with no null check.
    /// </summary>
    public vtkDataObject GetCompositeOutputData(int port)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast3(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetCompositeOutputData(__basePointer, port);
      var __result0 = new IntPtr(__ret);
      return new vtkDataObject(__result0, false);
    }

    /// <summary>
    /// Wraps the native key pointer in a new vtkInformationIntegerKey on each call, so two calls
    /// give two distinct wrapper objects.
    /// </summary>
    public static vtkInformationIntegerKey REQUIRES_TIME_DOWNSTREAM()
    {
      var __ret = Module.Instance.vtkFiltering.REQUIRES_TIME_DOWNSTREAM();
      var __result0 = new IntPtr(__ret);
      return new vtkInformationIntegerKey(__result0, false);
    }

    /// <summary>
    /// Creates the native object with New3; the finally disposes the base if that call or
    /// SetNativePointer throws.
    /// </summary>
    public unsafe vtkCompositeDataPipeline() : base(false)
    {
      bool __success = false;
      try
      {
        var ___native = new IntPtr(Module.Instance.vtkFiltering.New3());
        SetNativePointer(___native);
        __success = true;
      }
      finally
      {
        if (!__success)
          base.Dispose(true);
      }
    }

    public vtkCompositeDataPipeline(bool donothing) : base(donothing)
    {
      
    }

    public vtkCompositeDataPipeline(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void ProtectedInlineMethod1()
    {
    }

    /// <summary>
    /// On the disposing path the finally runs base.Dispose(true) even though the try returns first.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          return;
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(disposing);
      }
    }
  }
}
