/*
 * Gives managed access to a native object through Module1 functions, limited here to the name,
 * cloning and casting. Construction either calls the native New and stores the pointer, adopts a
 * pointer passed in, or defers to the base class. Methods acting on the object recast m_instance
 * to the native class first and throw ApplicationException when that yields null. Dispose forwards
 * to the base.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;

public class vtkTexturedSphereSource : vtkPolyDataAlgorithm {
  public unsafe string GetClassName() {
    unsafe {
      global::vtkTexturedSphereSource * ptrThis;
      ptrThis = Module1.vtkTexturedSphereSource_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Casting to vtkObjectBase is needed because vtkObjectBase_GetClassName takes the base type.
      var ptrRet = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *) ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      // PtrToStringAnsi makes a managed copy, so the string stays valid independently of the
      // native object.
      return  Marshal.PtrToStringAnsi(result);
    }

  }
  public unsafe vtkTexturedSphereSource NewInstance() {
    unsafe {
      global::vtkTexturedSphereSource * ptrThis;
      ptrThis = Module1.vtkTexturedSphereSource_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if (ptrThis == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var ptrRet = Module1.vtkTexturedSphereSource_NewInstance(ptrThis);
      IntPtr result = new IntPtr(ptrRet);
      vtkTexturedSphereSource ret = new vtkTexturedSphereSource(result, false);
      return ret;
    }

  }
  public static unsafe vtkTexturedSphereSource SafeDownCast(vtkObject o) {
    var nativePtr = o.GetNativePointer();
    var result2 = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) nativePtr.ToPointer());
    if (result2 == null)
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var result = Module1.vtkTexturedSphereSource_SafeDownCast((global::vtkObjectBase *) result2);
    IntPtr pointer = new IntPtr( result);
    // Each SafeDownCast call creates a new managed wrapper, even for the same native object.
    vtkTexturedSphereSource ret = new vtkTexturedSphereSource(pointer, false);
    return ret;
  }
  /// <summary>
  /// A failure while creating or storing the native pointer leaves success false, and the finally
  /// block disposes before the exception reaches the caller.
  /// </summary>
  public unsafe vtkTexturedSphereSource() : base(false)  {
    bool success = false;
    try
    {
      unsafe
      {
        var result = Module1.vtkTexturedSphereSource_New();
        IntPtr pointer = new IntPtr( result);
        SetNativePointer(pointer);
      }
      success = true;
    }
    finally
    {
      if (!success)
      {
        Dispose(true);
      }
    }
  }
  public vtkTexturedSphereSource([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing)  {
  }
  public vtkTexturedSphereSource(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native, bConst)  {
  }
  void Squelch_Virtual_Override_Warning() {
  }
  /// <summary>
  /// The disposing flag is forwarded unchanged on both branches.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
    if (disposing) {
      try {
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }
}
}
