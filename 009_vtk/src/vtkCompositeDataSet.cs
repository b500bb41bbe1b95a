/*
 * Wraps a native composite data set. GetClassName and NewInstance narrow m_instance through
 * vtkFiltering.SafeDownCast2, throw ApplicationException on null, and forward to native code. The
 * static NAME returns a string-key wrapper without an instance, and disposal defers to the base
 * class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkCompositeDataSet : vtkDataObject
  {
    public string GetClassName()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast2(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ptr = (sbyte*) Module.Instance.vtkCommonCore.GetClassName(__basePointer);
      var __ret = Marshal.PtrToStringAnsi(new IntPtr(__ptr));
      return __ret;
    }

    public vtkCompositeDataSet NewInstance()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast2(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.NewInstance2(__basePointer);
      var __result0 = new IntPtr(__ret);
      return new vtkCompositeDataSet(__result0, false);
    }

    /// <summary>
    /// Each call wraps the native key pointer in a new vtkInformationStringKey with bConst false,
    /// without a null check.
    /// </summary>
    public static vtkInformationStringKey NAME()
    {
      var __ret = Module.Instance.vtkFiltering.NAME();
      var __result0 = new IntPtr(__ret);
      return new vtkInformationStringKey(__result0, false);
    }

    /// <summary>
    /// Creates the native object with New2; the finally disposes the base if creation or attachment
    /// throws.
    /// </summary>
    public unsafe vtkCompositeDataSet() : base(false)
    {
      bool __success = false;
      try
      {
        var ___native = new IntPtr(Module.Instance.vtkFiltering.New2());
        SetNativePointer(___native);
        __success = true;
      }
      finally
      {
        if (!__success)
          base.Dispose(true);
      }
    }

    public vtkCompositeDataSet(bool donothing) : base(donothing)
    {
      
    }

    public vtkCompositeDataSet(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void ProtectedInlineMethod1()
    {
    }

    /// <summary>
    /// On disposing, ProtectedInlineMethod1 runs inside the try, and the finally then calls
    /// base.Dispose(true) whether that call returns or throws.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          ProtectedInlineMethod1();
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
