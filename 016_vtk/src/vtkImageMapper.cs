namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Managed wrapper over a native vtkImageMapper, a 2D mapper. Each method re-checks the native type
/// of the stored pointer and throws ApplicationException on a mismatch.
/// </summary>
public class vtkImageMapper : vtkMapper2D {

  // Method to print name of class.
  public unsafe string GetClassName() {
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    void *p = Vtkrendering.vtkImageMapper_GetClassName(mythis);
    IntPtr value = new IntPtr(p);

    // The native class name is copied into a managed string; a zero pointer gives null.
    return Marshal.PtrToStringAnsi(value);
  }

  // Additional Constructors
  public unsafe vtkImageMapper() : base(false) {
      // If creating or storing the native object throws, the finally disposes this partly built
      // wrapper and lets the exception continue.
      bool _ok = false;
      try {
          IntPtr native = new IntPtr(Vtkrendering.vtkImageMapper_New());
          this.SetNativePointer(native);

          _ok = true;
      }
      finally {
          if (!_ok) {
              base.Dispose(true);
          }
      }

  }

  // Create a vtkImageMapper generating new C++ object to match C# object.
  public unsafe vtkImageMapper NewInstance () {
    // Get the pointer to native class.
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkImageMapper* retVal = Vtkrendering.vtkImageMapper_NewInstance(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkImageMapper(retValIntPtr, false);
  }

  // Downcast vtkObject to vtkImageMapper.
  public static unsafe vtkImageMapper SafeDownCast(vtkObject o) {
    // Get the pointer to native class.
    IntPtr oPtr = o.GetNativePointer();
    // Only this vtkObject check can throw. An object that is a vtkObject but not a vtkImageMapper
    // is not rejected, and its null second cast is wrapped as is. A null o has already thrown
    // NullReferenceException above.
    Vtkcommon.vtkObject* ptrToo = Vtkcommon.vtkObject_SafeDownCast((Vtkcommon.vtkObjectBase*)(oPtr.ToPointer()));
    if (null == ptrToo) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkImageMapper* retVal = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)ptrToo);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkImageMapper(retValIntPtr, false);
  }

  // Get the smallest Z that this mapper can be displayed at
  public unsafe int GetWholeZMin() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageMapper_GetWholeZMin(mythis);
    return retVal;

  }

  // Get the largest Z that this mapper can be displayed at
  public unsafe int GetWholeZMax() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageMapper_GetWholeZMax(mythis);
    return retVal;

  }

  // Perform all pre-rendering calculations. This is not invoked by
  // the application and is mainly invoked by the Actor.
  public unsafe void RenderStart(vtkViewport viewport, vtkActor2D actor) {
    // Get the pointer to native class.
    IntPtr viewportIntPtr = viewport.GetNativePointer();
    // All three pointers are checked before the native call: viewport first, then actor, then
    // this. A mismatch in any of them throws, and no rendering work starts. A null viewport or
    // actor throws NullReferenceException at GetNativePointer.
    Vtkrendering.vtkViewport* viewportVtkPtr = Vtkrendering.vtkViewport_SafeDownCast((Vtkcommon.vtkObjectBase*)(viewportIntPtr.ToPointer()));
    if (null == viewportVtkPtr) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Get the pointer to native class.
    IntPtr actorIntPtr = actor.GetNativePointer();
    Vtkrendering.vtkActor2D* actorVtkPtr = Vtkrendering.vtkActor2D_SafeDownCast((Vtkcommon.vtkObjectBase*)(actorIntPtr.ToPointer()));
    if (null == actorVtkPtr) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Get the pointer to native class.
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkImageMapper_RenderStart(mythis, viewportVtkPtr, actorVtkPtr);
  }

  // Set/Get the shift and scale applied to the color data.
  // Shift is added to the color value and then it's multiplied by Scale;
  // this is applied to each of (r,g,b,a) individually.
  public unsafe double GetColorShift() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    double retVal = Vtkrendering.vtkImageMapper_GetColorShift(mythis);
    return retVal;

  }

  // Set/Get the shift and scale applied to the color data.
  // Shift is added to the color value and then it's multiplied by Scale;
  // this is applied to each of (r,g,b,a) individually.
  public unsafe double GetColorScale() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    double retVal = Vtkrendering.vtkImageMapper_GetColorScale(mythis);
    return retVal;

  }

  // Get the input image data.
  public unsafe vtkImageData GetInput() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageMapper* mythis = Vtkrendering.vtkImageMapper_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkcommon.vtkImageData* retVal = Vtkrendering.vtkImageMapper_GetInput(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    // The native result is wrapped without a null check. When native code returns no input, the
    // caller gets a wrapper around a zero pointer rather than null.
    return new vtkImageData(retValIntPtr, false);
  }

  // Method for creation through the native C++ New() function.
  public vtkImageMapper(bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Wraps an existing native pointer without calling New; NewInstance and SafeDownCast build their
  /// results through it.
  /// </summary>
  public vtkImageMapper(IntPtr native, bool bConst) : base(native, bConst) {
  }

  // Function to cleanup when C# class is being destroyed.
  protected override void Dispose(bool A_0) {
    // Both branches forward to the base; the empty try only makes sure base.Dispose(true) runs on
    // the disposing path.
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
