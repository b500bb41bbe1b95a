/*
 * Wraps a native collection whose typed AddItem and GetNextItem take and return
 * vtkImplicitFunction wrappers, on top of the vtkCollection wrapper. Because these members are
 * declared with new, they hide the base versions only when the reference's static type is
 * vtkImplicitFunctionCollection. Every call first sends m_instance through the native downcast
 * entry point and throws ApplicationException if the result is zero.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public partial class vtkImplicitFunctionCollection : vtkCollection {
  public new string GetClassName() {
    IntPtr ptr0 = vtkImplicitFunctionCollection_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = vtkImplicitFunctionCollection_GetClassName_13(ptr0);
    return Marshal.PtrToStringAnsi(ret);
  }

  public new vtkImplicitFunctionCollection NewInstance() {
    IntPtr ptr0 = vtkImplicitFunctionCollection_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkImplicitFunctionCollection_NewInstance_14(ptr0);
    vtkImplicitFunctionCollection ret = new vtkImplicitFunctionCollection(stmp1, false);
    return ret;
  }

  public new static vtkImplicitFunctionCollection SafeDownCast(vtkObject o) {
    // A null o throws NullReferenceException here, and a zero handle throws ApplicationException.
    // A non-zero handle that the native downcast rejects returns null instead of throwing.
    IntPtr ptr0 = o.GetNativePointer();
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp1 = vtkImplicitFunctionCollection_SafeDownCast_3(ptr0);
    vtkImplicitFunctionCollection ret = (stmp1 == IntPtr.Zero) ? null : new vtkImplicitFunctionCollection(stmp1, false);
    return ret;
  }

  public new void AddItem(vtkImplicitFunction arg0) {
    // The argument's pointer is checked before this wrapper's, so a zero-handle argument throws
    // before the collection is touched. A null arg0 throws NullReferenceException.
    IntPtr ptr1 = arg0.GetNativePointer();
    if (ptr1 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr ptr0 = vtkImplicitFunctionCollection_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    vtkImplicitFunctionCollection_AddItem_15(ptr0, ptr1);
  }

  public new vtkImplicitFunction GetNextItem() {
    IntPtr ptr0 = vtkImplicitFunctionCollection_SafeDownCast_3(this.m_instance);
    if (ptr0 == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr stmp0 = vtkImplicitFunctionCollection_GetNextItem_16(ptr0);
    // A zero native result becomes null. Otherwise each call builds a new wrapper of exactly the
    // vtkImplicitFunction type, so two calls that return the same native item give distinct
    // managed objects, and the concrete subclass is not reflected in the managed type.
    vtkImplicitFunction ret = (stmp0 == IntPtr.Zero) ? null : new vtkImplicitFunction(stmp0, false);
    return ret;
  }

  public vtkImplicitFunctionCollection() : base(false) {
    bool created = false;
    try {
      
      IntPtr stmp0 = vtkImplicitFunctionCollection_ImplicitFunctionCollection_1();
      this.SetNativePointer(stmp0);
      created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }

  }

  public vtkImplicitFunctionCollection(bool donothing) : base(donothing) {
  }

  public vtkImplicitFunctionCollection(IntPtr native, bool bConst) : base(native, bConst) {
  }


  private void Dispose_vtkImplicitFunctionCollection() {
  }

  /// <summary>
  /// The class-specific try block is empty. The finally still forwards to base.Dispose(true), and
  /// the disposing=false path forwards false, so base cleanup runs on both paths.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if(disposing) {
      try {
        
      } finally {
        base.Dispose(true);
      }
    }
    else {
      base.Dispose(false);
    }
  }

}

} // end namespace vtk
