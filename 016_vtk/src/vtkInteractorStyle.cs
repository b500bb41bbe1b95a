namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Wraps a native vtkInteractorStyle. GetClassName and NewInstance are declared new, so which one
/// runs depends on the compile-time type of the reference: through a vtkInteractorObserver
/// variable, the base version runs.
/// </summary>
public class vtkInteractorStyle : vtkInteractorObserver {

  // Method to print name of class.
  public unsafe new string GetClassName() {
    // The check is against vtkInteractorStyle, stricter than the base version's check.
    Vtkrendering.vtkInteractorStyle* mythis = Vtkrendering.vtkInteractorStyle_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    void *p = Vtkrendering.vtkInteractorStyle_GetClassName(mythis);
    IntPtr value = new IntPtr(p);

    return Marshal.PtrToStringAnsi(value);
  }

  // Additional Constructors
  public unsafe vtkInteractorStyle() : base(false) {
      bool _ok = false;
      try {
          IntPtr native = new IntPtr(Vtkrendering.vtkInteractorStyle_New());
          this.SetNativePointer(native);

          _ok = true;
      }
      finally {
          if (!_ok) {
              base.Dispose(true);
          }
      }

  }

  // Create a vtkInteractorStyle generating new C++ object to match C# object.
  public unsafe new vtkInteractorStyle NewInstance () {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorStyle* mythis = Vtkrendering.vtkInteractorStyle_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkInteractorStyle* retVal = Vtkrendering.vtkInteractorStyle_NewInstance(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkInteractorStyle(retValIntPtr, false);
  }

  // Downcast vtkObject to vtkInteractorStyle.
  public static unsafe vtkInteractorStyle SafeDownCast(vtkObject o) {
    // Get the pointer to native class.
    IntPtr oPtr = o.GetNativePointer();
    // Only this vtkObject check throws; an object that is not a style is wrapped around its null
    // second cast.
    Vtkcommon.vtkObject* ptrToo = Vtkcommon.vtkObject_SafeDownCast((Vtkcommon.vtkObjectBase*)(oPtr.ToPointer()));
    if (null == ptrToo) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkInteractorStyle* retVal = Vtkrendering.vtkInteractorStyle_SafeDownCast((Vtkcommon.vtkObjectBase*)ptrToo);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkInteractorStyle(retValIntPtr, false);
  }

  // Finds the renderer at the given display position.
  public unsafe void FindPokedRenderer(int arg0, int arg1) {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorStyle* mythis = Vtkrendering.vtkInteractorStyle_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    // The two coordinates are passed unchanged, and the renderer found is not returned to the
    // caller.
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkInteractorStyle_FindPokedRenderer(mythis, arg0, arg1);
  }

  // Method for creation through the native C++ New() function.
  public vtkInteractorStyle(bool donothing) : base(donothing) {
  }
  public vtkInteractorStyle(IntPtr native, bool bConst) : base(native, bConst) {
  }

  private void ReleaseManagedResources() { }
  // Function to cleanup when C# class is being destroyed.
  protected override void Dispose(bool A_0) {
    // base.Dispose(true) runs in the finally even if ReleaseManagedResources throws.
    if (A_0) {
      try {
        ReleaseManagedResources();
		}
		finally {
          base.Dispose(true);
        }
    }
  	else {
  		base.Dispose(false);
  	}
  }


}
}
