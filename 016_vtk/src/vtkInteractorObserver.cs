namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Wraps a native vtkInteractorObserver and is the base of the interactor style wrappers that
/// follow.
/// </summary>
public class vtkInteractorObserver : vtkObject {

  // Method to print name of class.
  public unsafe string GetClassName() {
    // Throws when the native object is not an observer, so the name is not read from an object of
    // the wrong type.
    Vtkrendering.vtkInteractorObserver* mythis = Vtkrendering.vtkInteractorObserver_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    void *p = Vtkrendering.vtkInteractorObserver_GetClassName(mythis);
    IntPtr value = new IntPtr(p);

    return Marshal.PtrToStringAnsi(value);
  }

  // Additional Constructors
  public unsafe vtkInteractorObserver() : base(false) {
      bool _ok = false;
      try {
          // A throw from New or SetNativePointer makes the finally dispose the wrapper; the
          // exception still reaches the caller.
          IntPtr native = new IntPtr(Vtkrendering.vtkInteractorObserver_New());
          this.SetNativePointer(native);

          _ok = true;
      }
      finally {
          if (!_ok) {
              base.Dispose(true);
          }
      }

  }

  // Create a vtkInteractorObserver generating new C++ object to match C# object.
  public unsafe vtkInteractorObserver NewInstance () {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorObserver* mythis = Vtkrendering.vtkInteractorObserver_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkInteractorObserver* retVal = Vtkrendering.vtkInteractorObserver_NewInstance(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkInteractorObserver(retValIntPtr, false);
  }

  // Get the value of the Enabled instance variable.
  public unsafe int GetEnabled() {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorObserver* mythis = Vtkrendering.vtkInteractorObserver_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkInteractorObserver_GetEnabled(mythis);
    return retVal;

  }

  // Enable the observer.
  public unsafe void EnabledOn() {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorObserver* mythis = Vtkrendering.vtkInteractorObserver_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkInteractorObserver_EnabledOn(mythis);
  }

  // Disable the observer.
  public unsafe void EnabledOff() {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorObserver* mythis = Vtkrendering.vtkInteractorObserver_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkInteractorObserver_EnabledOff(mythis);
  }

  // These methods allow the interaction observer to be used like other VTK
  // objects. On/Off calls SetEnabled with 1 or 0. 
  public unsafe void On() {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorObserver* mythis = Vtkrendering.vtkInteractorObserver_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    // On and Off reach their own native functions rather than calling EnabledOn or EnabledOff in
    // managed code.
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkInteractorObserver_On(mythis);
  }

  // These methods allow the interaction observer to be used like other VTK
  // objects. On/Off calls SetEnabled with 1 or 0. 
  public unsafe void Off() {
    // Get the pointer to native class.
    Vtkrendering.vtkInteractorObserver* mythis = Vtkrendering.vtkInteractorObserver_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkInteractorObserver_Off(mythis);
  }

  // Method for creation through the native C++ New() function.
  public vtkInteractorObserver(bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Wraps an existing native pointer without calling New; NewInstance builds its result through
  /// it.
  /// </summary>
  public vtkInteractorObserver(IntPtr native, bool bConst) : base(native, bConst) {
  }

  /// <summary>
  /// Holds no managed state, so this is empty; Dispose calls it before base.Dispose on the
  /// disposing path.
  /// </summary>
  private void ReleaseManagedResources() { }
  // Function to cleanup when C# class is being destroyed.
  protected override void Dispose(bool A_0) {
    // The finally makes base.Dispose(true) run even if ReleaseManagedResources throws. The
    // finalizer path skips managed cleanup and only calls base.Dispose(false).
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
