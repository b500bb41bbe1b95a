/*
 * Exposes a native contour line interpolator subtype as a subclass of the managed
 * vtkContourLineInterpolator wrapper. It adds only class-name lookup, instance creation and
 * down-casting, each of which passes a native handle through Module1.mj and throws
 * ApplicationException when that gives zero. New native pointers are wrapped with the pointer
 * constructor.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkBezierContourLineInterpolator : vtkContourLineInterpolator
  {
    /// <summary>
    /// Resolves the handle with mj and passes it to jt, then copies the name into a managed string;
    /// a zero name pointer would give null.
    /// </summary>
    public new unsafe string GetClassName()
    {
      global::vtkBezierContourLineInterpolator* self;
      IntPtr namePtr;
      sbyte* name;
      self = Module1.mj((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      name = Module1.jt((global::vtkObjectBase*)(void*)self);
      namePtr = new IntPtr((void*)name);
      return Marshal.PtrToStringAnsi(namePtr);
    }

    /// <summary>
    /// Passes the resolved handle to mk and wraps the result in a new managed object with bConst
    /// false.
    /// </summary>
    public new unsafe vtkBezierContourLineInterpolator NewInstance()
    {
      global::vtkBezierContourLineInterpolator* self;
      IntPtr resultPtr;
      global::vtkBezierContourLineInterpolator* result;
      self = Module1.mj((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.mk(self);
      resultPtr = new IntPtr((void*)result);
      return new vtkBezierContourLineInterpolator(resultPtr, false);
    }

    /// <summary>
    /// This static method passes o's pointer through ke, checks it for zero, then passes it through
    /// mj, and wraps the result in a new managed object.
    /// </summary>
    public new static unsafe vtkBezierContourLineInterpolator SafeDownCast(vtkObject o)
    {
      global::vtkObject* obj;
      IntPtr resultPtr;
      global::vtkBezierContourLineInterpolator* result;
      obj = Module1.ke((global::vtkObjectBase*)(void*)((vtkObjectBase)o).GetNativePointer());
      if (new IntPtr((void*)obj) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.mj((global::vtkObjectBase*)(void*)obj);
      resultPtr = new IntPtr((void*)result);
      return new vtkBezierContourLineInterpolator(resultPtr, false);
    }

    /// <summary>
    /// Creates the native object with mo. If mo or SetNativePointer throws, succeeded stays false
    /// and the finally block disposes the partly built wrapper before the exception leaves.
    /// </summary>
    public unsafe vtkBezierContourLineInterpolator()
      : base(false)
    {
      IntPtr native;
      bool succeeded = false;
      try
      {
        native = new IntPtr((void*)Module1.mo());
        base.SetNativePointer(native);
        succeeded = true;
      }
      finally
      {
        if (!succeeded)
          base.Dispose(true);
      }
    }

    public vtkBezierContourLineInterpolator([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    public vtkBezierContourLineInterpolator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    /// <summary>
    /// Passes disposing straight to the base. Unlike vtkContourLineInterpolator, this override has
    /// no ReleaseManaged step of its own.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
        base.Dispose(true);
      else
        base.Dispose(false);
    }
  }
}
