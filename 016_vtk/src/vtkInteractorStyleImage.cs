namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Wraps a native vtkInteractorStyleImage and derives here from the trackball camera style wrapper;
/// its new members hide those of that base.
/// </summary>
public class vtkInteractorStyleImage : vtkInteractorStyleTrackballCamera {

  // Method to print name of class.
  public unsafe new string GetClassName() {
    // Fails for any native object that is not an image style, including a plain trackball camera
    // style.
    Vtkrendering.vtkInteractorStyleImage* mythis = Vtkrendering.vtkInteractorStyleImage_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    void *p = Vtkrendering.vtkInteractorStyleImage_GetClassName(mythis);
    IntPtr value = new IntPtr(p);

    return Marshal.PtrToStringAnsi(value);
  }

  // Additional Constructors
  public unsafe vtkInteractorStyleImage() : base(false) {
      bool _ok = false;
      try {
          // A throw from New or SetNativePointer disposes the wrapper in the finally and still
          // reaches the caller.
          IntPtr native = new IntPtr(Vtkrendering.vtkInteractorStyleImage_New());
          this.SetNativePointer(native);

          _ok = true;
      }
      finally {
          if (!_ok) {
              base.Dispose(true);
          }
      }

  }

  // Create a vtkInteractorStyleImage generating new C++ object to match C# object.
  public unsafe new vtkInteractorStyleImage NewInstance () {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorStyleImage* mythis = Vtkrendering.vtkInteractorStyleImage_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkInteractorStyleImage* retVal = Vtkrendering.vtkInteractorStyleImage_NewInstance(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkInteractorStyleImage(retValIntPtr, false);
  }

  // Downcast vtkObject to vtkInteractorStyleImage.
  public static unsafe new vtkInteractorStyleImage SafeDownCast(vtkObject o) {
    // Get the pointer to native class.
    IntPtr oPtr = o.GetNativePointer();
    // Only this vtkObject check throws; a non-image-style object is wrapped around its null second
    // cast.
    Vtkcommon.vtkObject* ptrToo = Vtkcommon.vtkObject_SafeDownCast((Vtkcommon.vtkObjectBase*)(oPtr.ToPointer()));
    if (null == ptrToo) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkInteractorStyleImage* retVal = Vtkrendering.vtkInteractorStyleImage_SafeDownCast((Vtkcommon.vtkObjectBase*)ptrToo);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkInteractorStyleImage(retValIntPtr, false);
  }

  // Method for creation through the native C++ New() function.
  public vtkInteractorStyleImage(bool donothing) : base(donothing) {
  }
  public vtkInteractorStyleImage(IntPtr native, bool bConst) : base(native, bConst) {
  }

  private void ReleaseManagedResources() { }
  // Function to cleanup when C# class is being destroyed.
  protected override void Dispose(bool A_0) {
    // base.Dispose(true) runs in the finally even when ReleaseManagedResources throws.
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
