namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Wraps a native vtkInteractorStyleTrackballCamera. Its GetClassName, NewInstance and SafeDownCast
/// hide the base versions with new. The static SafeDownCast is picked by the class name written at
/// the call.
/// </summary>
public class vtkInteractorStyleTrackballCamera : vtkInteractorStyle {

  // Method to print name of class.
  public unsafe new string GetClassName() {
    // Throws when the native object is not a trackball camera style, even if it is some other
    // interactor style.
    Vtkrendering.vtkInteractorStyleTrackballCamera* mythis = Vtkrendering.vtkInteractorStyleTrackballCamera_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    void *p = Vtkrendering.vtkInteractorStyleTrackballCamera_GetClassName(mythis);
    IntPtr value = new IntPtr(p);

    return Marshal.PtrToStringAnsi(value);
  }

  // Additional Constructors
  public unsafe vtkInteractorStyleTrackballCamera() : base(false) {
      bool _ok = false;
      try {
          // If New or SetNativePointer throws, the finally disposes the wrapper and the exception
          // propagates.
          IntPtr native = new IntPtr(Vtkrendering.vtkInteractorStyleTrackballCamera_New());
          this.SetNativePointer(native);

          _ok = true;
      }
      finally {
          if (!_ok) {
              base.Dispose(true);
          }
      }

  }

  // Create a vtkInteractorStyleTrackballCamera generating new C++ object to match C# object.
  public unsafe new vtkInteractorStyleTrackballCamera NewInstance () {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorStyleTrackballCamera* mythis = Vtkrendering.vtkInteractorStyleTrackballCamera_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkInteractorStyleTrackballCamera* retVal = Vtkrendering.vtkInteractorStyleTrackballCamera_NewInstance(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkInteractorStyleTrackballCamera(retValIntPtr, false);
  }

  // Downcast vtkObject to vtkInteractorStyleTrackballCamera.
  public static unsafe new vtkInteractorStyleTrackballCamera SafeDownCast(vtkObject o) {
    // Get the pointer to native class.
    IntPtr oPtr = o.GetNativePointer();
    // Only this vtkObject check throws; the null result of the second cast is wrapped as is.
    Vtkcommon.vtkObject* ptrToo = Vtkcommon.vtkObject_SafeDownCast((Vtkcommon.vtkObjectBase*)(oPtr.ToPointer()));
    if (null == ptrToo) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkInteractorStyleTrackballCamera* retVal = Vtkrendering.vtkInteractorStyleTrackballCamera_SafeDownCast((Vtkcommon.vtkObjectBase*)ptrToo);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkInteractorStyleTrackballCamera(retValIntPtr, false);
  }

  // Method for creation through the native C++ New() function.
  public vtkInteractorStyleTrackballCamera(bool donothing) : base(donothing) {
  }
  public vtkInteractorStyleTrackballCamera(IntPtr native, bool bConst) : base(native, bConst) {
  }

  private void ReleaseManagedResources() { }
  // Function to cleanup when C# class is being destroyed.
  protected override void Dispose(bool A_0) {
    // The finally guarantees base.Dispose(true) after managed cleanup, even if that cleanup
    // throws.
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
