/*
 * Looks up native VTK information keys through twelve static GetKey overloads, one for each key
 * wrapper type. Each overload downcasts the key's native pointer to its own key class and passes
 * the result through CheckDownCast, so a zero pointer becomes an ApplicationException. It then
 * asks vtkInformation_GetKey for the key and wraps the returned pointer in a plain
 * vtkInformationKey, so the specific key type does not carry over to the result. Instances of the
 * class are built like the other wrappers: a new native object, or an existing pointer.
 */
using System;

namespace vtk {
public class vtkInformation : vtkObject {
  /// <summary>
  /// Unlike the other wrappers' helpers, this one receives a pointer that is already downcast. Each
  /// caller therefore chooses the native downcast that matches its key type, and this helper only
  /// rejects zero.
  /// </summary>
  private static IntPtr CheckDownCast(IntPtr native) {
    if (IntPtr.Zero == native)
      throw new ApplicationException("Could not downcast pointer to native class.");
    return native;
  }

  public static vtkInformationKey GetKey(
    vtkInformationUnsignedLongKey key) {
      // A key whose native object is not an unsigned-long key yields zero from the downcast and
      // throws here, before vtkInformation_GetKey is called.
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationUnsignedLongKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  /// <summary>
  /// C# chooses overloads by compile-time type, so a key declared as vtkInformationKey lands here.
  /// It is then checked only against the generic key class, whatever its runtime class is.
  /// </summary>
  public static vtkInformationKey GetKey(
    vtkInformationKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationStringVectorKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationStringVectorKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationStringKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationStringKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationRequestKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationRequestKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationIntegerVectorKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationIntegerVectorKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationIntegerKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationIntegerKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationInformationVectorKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationInformationVectorKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationInformationKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationInformationKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationDoubleVectorKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationDoubleVectorKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationDoubleKey key) {
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationDoubleKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public static vtkInformationKey GetKey(
    vtkInformationDataObjectKey key) {
      // Same pattern for data-object keys, and the returned wrapper is still typed as the generic
      // vtkInformationKey.
      IntPtr keyPtr = CheckDownCast(Module1.vtkInformationDataObjectKey_SafeDownCast(key.GetNativePointer()));
      IntPtr retVal = Module1.vtkInformation_GetKey(keyPtr);
      return new vtkInformationKey(retVal, false);
  }

  public vtkInformation() : base(false)
  {
    // constructed guards the finally block: the base is disposed only when vtkInformation_New or
    // SetNativePointer threw, and the exception still propagates.
    bool constructed = false;
    try
    {
      IntPtr ret = Module1.vtkInformation_New();
      SetNativePointer(ret);
      constructed = true;
    }
    finally
    {
      if (!constructed)
        base.Dispose(true);
    }
  }

  /// <summary>
  /// Neither overload creates a native object; both pass their arguments straight to the base
  /// constructor.
  /// </summary>
  public vtkInformation(bool donothing) : base(donothing) { }
  public vtkInformation(IntPtr native, bool bConst) : base(native, bConst) { }

  /// <summary>
  /// Adds no cleanup beyond what the base Dispose does.
  /// </summary>
  protected override void Dispose(bool disposing)
  {
    base.Dispose(disposing);
  }
}
}
