namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Wraps a native vtkImageViewer2 and derives directly from vtkObject. Its slice members carry
/// Obsolete, so using them compiles with a warning but still calls native code.
/// </summary>
public class vtkImageViewer2 : vtkObject {

  // Method to print name of class.
  public unsafe string GetClassName() {
    // A native object of another class gives null here, and the call throws instead of reading a
    // class name.
    Vtkrendering.vtkImageViewer2* mythis = Vtkrendering.vtkImageViewer2_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    void *p = Vtkrendering.vtkImageViewer2_GetClassName(mythis);
    IntPtr value = new IntPtr(p);

    return Marshal.PtrToStringAnsi(value);
  }

  // Additional Constructors
  public unsafe vtkImageViewer2() : base(false) {
      bool _ok = false;
      try {
          // On a throw from New or SetNativePointer, the finally disposes the wrapper before the
          // exception leaves the constructor.
          IntPtr native = new IntPtr(Vtkrendering.vtkImageViewer2_New());
          this.SetNativePointer(native);

          _ok = true;
      }
      finally {
          if (!_ok) {
              base.Dispose(true);
          }
      }

  }

  // Create a vtkImageViewer2 generating new C++ object to match C# object.
  public unsafe vtkImageViewer2 NewInstance () {
    // Get the pointer to native class.
    Vtkrendering.vtkImageViewer2* mythis = Vtkrendering.vtkImageViewer2_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkImageViewer2* retVal = Vtkrendering.vtkImageViewer2_NewInstance(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkImageViewer2(retValIntPtr, false);
  }

  // Downcast vtkObject to vtkImageViewer2.
  public static unsafe vtkImageViewer2 SafeDownCast(vtkObject o) {
    // Get the pointer to native class.
    IntPtr oPtr = o.GetNativePointer();
    // Only this vtkObject check throws; a non-viewer object still reaches the second cast, and its
    // null result is returned as null.
    Vtkcommon.vtkObject* ptrToo = Vtkcommon.vtkObject_SafeDownCast((Vtkcommon.vtkObjectBase*)(oPtr.ToPointer()));
    if (null == ptrToo) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkImageViewer2* retVal = Vtkrendering.vtkImageViewer2_SafeDownCast((Vtkcommon.vtkObjectBase*)ptrToo);
    if (null == retVal) {
      return null;
    }

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkImageViewer2(retValIntPtr, false);
  }

  // Get the smallest Z that this viewer can display
  [Obsolete("This method declared deprecated")]
  public unsafe int GetWholeZMin() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageViewer2* mythis = Vtkrendering.vtkImageViewer2_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    // The deprecated members keep the same type check as the rest and throw ApplicationException
    // on a mismatch.
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageViewer2_GetWholeZMin(mythis);
    return retVal;

  }

  // Get the largest Z that this viewer can display
  [Obsolete("This method declared deprecated")]
  public unsafe int GetWholeZMax() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageViewer2* mythis = Vtkrendering.vtkImageViewer2_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageViewer2_GetWholeZMax(mythis);
    return retVal;

  }

  // Get the current Z slice that is being displayed.
  [Obsolete("This method declared deprecated")]
  public unsafe int GetZSlice() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageViewer2* mythis = Vtkrendering.vtkImageViewer2_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageViewer2_GetZSlice(mythis);
    return retVal;

  }

  // Set the Z slice to display.
  [Obsolete("This method declared deprecated")]
  public unsafe void SetZSlice(int arg0) {
    // Get the pointer to native class.
    Vtkrendering.vtkImageViewer2* mythis = Vtkrendering.vtkImageViewer2_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    // arg0 is passed to native code unchanged; no range check against GetWholeZMin or GetWholeZMax
    // is made here.
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkImageViewer2_SetZSlice(mythis, arg0);
  }

  // Method for creation through the native C++ New() function.
  public vtkImageViewer2(bool donothing) : base(donothing) {
  }
  public vtkImageViewer2(IntPtr native, bool bConst) : base(native, bConst) {
  }

  // Function to cleanup when C# class is being destroyed.
  protected override void Dispose(bool A_0) {
    // The empty try lets base.Dispose(true) run on every disposing call.
    if (A_0) {
      try {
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
