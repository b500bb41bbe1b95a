namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// Managed wrapper over a native vtkImageActor. Every instance method first downcasts the stored
/// native pointer to vtkImageActor and throws ApplicationException when that gives null. A wrapper
/// whose native object is of another class therefore fails before any native call is made.
/// </summary>
public class vtkImageActor : vtkProp3D {

  // Method to print name of class.
  public unsafe string GetClassName() {
    // SafeDownCast gives null for a native object that is not a vtkImageActor; the throw below
    // keeps that null from reaching GetClassName.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    void *p = Vtkrendering.vtkImageActor_GetClassName(mythis);
    IntPtr value = new IntPtr(p);

    // PtrToStringAnsi copies the native characters into a new managed string, so the result does
    // not depend on native memory afterwards; a zero pointer gives null.
    return Marshal.PtrToStringAnsi(value);
  }

  // Additional Constructors
  public unsafe vtkImageActor() : base(false) {
      // _ok stays false if New or SetNativePointer throws. The finally then disposes the
      // half-built wrapper, and the exception still propagates because nothing catches it.
      bool _ok = false;
      try {
          IntPtr native = new IntPtr(Vtkrendering.vtkImageActor_New());
          this.SetNativePointer(native);

          _ok = true;
      }
      finally {
          if (!_ok) {
              base.Dispose(true);
          }
      }

  }

  // Create a vtkImageActor generating new C++ object to match C# object.
  public unsafe vtkImageActor NewInstance () {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkImageActor* retVal = Vtkrendering.vtkImageActor_NewInstance(mythis);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkImageActor(retValIntPtr, false);
  }

  // Downcast vtkObject to vtkImageActor.
  public static unsafe vtkImageActor SafeDownCast(vtkObject o) {
    // Get the pointer to native class.
    IntPtr oPtr = o.GetNativePointer();
    // Only this first cast is checked. A vtkObject of another class passes it, and the second
    // cast's null result is wrapped unchanged instead of throwing. A null o throws
    // NullReferenceException at GetNativePointer.
    Vtkcommon.vtkObject* ptrToo = Vtkcommon.vtkObject_SafeDownCast((Vtkcommon.vtkObjectBase*)(oPtr.ToPointer()));
    if (null == ptrToo) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    Vtkrendering.vtkImageActor* retVal = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)ptrToo);

    // Convert native class pointer to managed class.
    IntPtr retValIntPtr = new IntPtr(retVal);
    return new vtkImageActor(retValIntPtr, false);
  }

  // Set the extent of the image data to display.
  public unsafe void SetDisplayExtent(int minX, int maxX, int minY, int maxY, int minZ, int maxZ) {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkImageActor_SetDisplayExtent(mythis, minX, maxX, minY, maxY, minZ, maxZ);
  }

  // Get the extent of the image data that is displayed.
  public unsafe int[] GetDisplayExtent() {
    uint i;
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method, get resulting pointer to native class.
    int * retVal = Vtkrendering.vtkImageActor_GetDisplayExtent(mythis);

    // Convert native array to C# array.
    int[] retValArray = new int [6];
    // Exactly six ints are read from the native array, one per bound SetDisplayExtent takes;
    // copying them means the returned array does not share native memory.
    for (i=0; i < 6; ++i) {
      retValArray[i] = retVal[i];
    }

    // Return the array.
    return retValArray;
  }

  // Get the current slice number.
  public unsafe int GetSliceNumber() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageActor_GetSliceNumber(mythis);
    return retVal;

  }

  // Get the maximum slice number.
  public unsafe int GetSliceNumberMax() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageActor_GetSliceNumberMax(mythis);
    return retVal;

  }

  // Get the minimum slice number.
  public unsafe int GetSliceNumberMin() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageActor_GetSliceNumberMin(mythis);
    return retVal;

  }

  // Set the slice number to display.
  public unsafe void SetZSlice(int z) {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    Vtkrendering.vtkImageActor_SetZSlice(mythis, z);
  }

  // Return the current slice number.
  public unsafe int GetZSlice() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageActor_GetZSlice(mythis);
    return retVal;

  }

  // Get the smallest Z that this imageactor can be displayed at
  public unsafe int GetWholeZMin() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageActor_GetWholeZMin(mythis);
    return retVal;

  }

  // Get the largest Z that this imageactor can be displayed at
  public unsafe int GetWholeZMax() {
    // Get the pointer to native class.
    Vtkrendering.vtkImageActor* mythis = Vtkrendering.vtkImageActor_SafeDownCast((Vtkcommon.vtkObjectBase*)(m_instance.ToPointer()));
    if (null == mythis) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
    }

    // Execute native method.
    int retVal = Vtkrendering.vtkImageActor_GetWholeZMax(mythis);
    return retVal;

  }

  // Method for creation through the native C++ New() function.
  public vtkImageActor(bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Wraps an existing native pointer without calling New; NewInstance and SafeDownCast build their
  /// results through it.
  /// </summary>
  public vtkImageActor(IntPtr native, bool bConst) : base(native, bConst) {
  }

  // Function to cleanup when C# class is being destroyed.
  protected override void Dispose(bool A_0) {
    // The try is empty, so on the disposing path base.Dispose(true) always runs; both branches
    // only forward to the base.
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
