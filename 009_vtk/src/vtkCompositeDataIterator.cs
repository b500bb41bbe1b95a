/*
 * Wraps a native composite-data iterator. GetClassName, NewInstance and GetCurrentFlatIndex each
 * narrow the stored handle m_instance through vtkFiltering.SafeDownCast1, throw
 * ApplicationException on null, and forward to native code. Construction and disposal follow the
 * same create, adopt or skip pattern as the other wrappers and defer cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkCompositeDataIterator : vtkObject
  {
    public string GetClassName()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast1(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ptr = (sbyte*) Module.Instance.vtkCommonCore.GetClassName(__basePointer);
      var __ret = Marshal.PtrToStringAnsi(new IntPtr(__ptr));
      return __ret;
    }

    /// <summary>
    /// Uses NewInstance1 and wraps the result with bConst false, without a null check.
    /// </summary>
    public vtkCompositeDataIterator NewInstance()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast1(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.NewInstance1(__basePointer);
      var __result0 = new IntPtr(__ret);
      return new vtkCompositeDataIterator(__result0, false);
    }

    /// <summary>
    /// Returns the native flat index as a uint, unchanged.
    /// </summary>
    public uint GetCurrentFlatIndex()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast1(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetCurrentFlatIndex(__basePointer);
      return __ret;
    }

    /// <summary>
    /// Creates the native object with New1; a throw before __success is set makes the finally
    /// dispose the base.
    /// </summary>
    public unsafe vtkCompositeDataIterator() : base(false)
    {
      bool __success = false;
      try
      {
        var ___native = new IntPtr(Module.Instance.vtkFiltering.New1());
        SetNativePointer(___native);
        __success = true;
      }
      finally
      {
        if (!__success)
          base.Dispose(true);
      }
    }

    public vtkCompositeDataIterator(bool donothing) : base(donothing)
    {
      
    }

    public vtkCompositeDataIterator(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void ProtectedInlineMethod1()
    {
    }

    /// <summary>
    /// The disposing path still ends in base.Dispose(true) through the finally, despite the early
    /// return.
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
