/*
 * Wraps a native image plane widget for managed callers. Every instance member reads the stored
 * native handle m_instance and casts it with Module1.root_vtkImagePlaneWidget. It throws
 * ApplicationException when that cast yields zero, and otherwise forwards to the matching Module1
 * entry point. Scalars come back directly, three-element vectors are copied into fresh double
 * arrays, the class name is read as ANSI text, and native object results are wrapped in new
 * managed wrappers built by the (IntPtr, bool) constructor. Members that take another wrapper cast
 * that argument first, so a bad argument throws before the widget itself is checked.
 */
namespace vtk{
 using System;
 using System.Runtime.InteropServices;


/// <summary>
/// m_instance, SetNativePointer and the base Dispose are inherited through vtkPolyDataSourceWidget,
/// so this class holds no native state of its own beyond what the base stores.
/// </summary>
public unsafe class vtkImagePlaneWidget : vtkPolyDataSourceWidget {
  /// <summary>
  /// Because of new, this hides the base GetClassName instead of overriding it, so which version
  /// runs depends on the static type the caller holds. The native call returns a char pointer that
  /// Marshal.PtrToStringAnsi copies into a managed string.
  /// </summary>
  public new string GetClassName(){
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  // A zero cast result means m_instance does not refer to this native class. The same check guards
  // every member below before any native call is made.
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImagePlaneWidget_GetClassName(temp));
    return Marshal.PtrToStringAnsi(mangledString);
  }

  /// <summary>
  /// The pointer the native NewInstance returns is wrapped in a fresh managed object with bConst
  /// false.
  /// </summary>
  public vtkImagePlaneWidget NewInstance() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImagePlaneWidget_NewInstance(temp));
    return new vtkImagePlaneWidget(mangledString, false);
  }

  /// <summary>
  /// The new static hides the base SafeDownCast. Unlike the instance members, it starts from the
  /// argument's native pointer, not m_instance, and first casts it to vtkObject, throwing if that
  /// yields zero.
  /// </summary>
  public new static vtkImagePlaneWidget SafeDownCast(vtkObject o) {
    IntPtr stemp = o.GetNativePointer();
    global::vtkObject* temp = Module1.root_vtkObject(stemp.ToPointer());
  if(temp == (global::vtkObject*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    // A zero class-specific cast result returns null. Any other result is wrapped as returned.
    global::vtkImagePlaneWidget* temp1 = Module1.root_vtkImagePlaneWidget(temp);
    if(temp1 == (global::vtkImagePlaneWidget*) 0)
      return null;
    IntPtr mangledString = new IntPtr(temp1);
    return new vtkImagePlaneWidget(mangledString, false);
  }

  /// <summary>
  /// The three coordinates are forwarded unchanged, with no checks in this wrapper.
  /// </summary>
  public void SetOrigin(double x, double y, double z) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetOrigin(temp, x, y, z);
  }

  public double[] GetOrigin() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    // The native getter returns a pointer to three doubles, which are copied out. The returned
    // array is therefore a snapshot: an origin of (0, 0, 5) read here stays (0, 0, 5) in the array
    // after a later SetOrigin.
    double* ptr = Module1.root_vtkImagePlaneWidget_GetOrigin(temp);
    double[] elems = new double[3];
    // Exactly three elements are read, x then y then z, into indices 0 to 2.
    for (uint i = 0 ; i < 3; ++i) 
      elems[i] = *(ptr + i);
    return elems;
  }

  public void SetPoint1(double x, double y, double z) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetPoint1(temp, x, y, z);
  }

  /// <summary>
  /// Same copy-to-new-array pattern as GetOrigin, so each call allocates a separate array.
  /// </summary>
  public double[] GetPoint1() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    double* ptr = Module1.root_vtkImagePlaneWidget_GetPoint1(temp);
    double[] elems = new double[3];
    for (uint i = 0 ; i < 3; ++i) 
      elems[i] = *(ptr + i);
    return elems;
  }

  public void SetPoint2(double x, double y, double z) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetPoint2(temp, x, y, z);
  }

  /// <summary>
  /// Same three-double copy as GetOrigin; changing the returned array does not move the point.
  /// </summary>
  public double[] GetPoint2() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    double* ptr = Module1.root_vtkImagePlaneWidget_GetPoint2(temp);
    double[] elems = new double[3];
    for (uint i = 0 ; i < 3; ++i) 
      elems[i] = *(ptr + i);
    return elems;
  }

  /// <summary>
  /// The center is read through its own native getter and copied like the other vectors. This
  /// wrapper never computes it from origin and points.
  /// </summary>
  public double[] GetCenter() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    double* ptr = Module1.root_vtkImagePlaneWidget_GetCenter(temp);
    double[] elems = new double[3];
    for (uint i = 0 ; i < 3; ++i) 
      elems[i] = *(ptr + i);
    return elems;
  }

  /// <summary>
  /// The normal is copied into a fresh three-element array in the same way as GetCenter.
  /// </summary>
  public double[] GetNormal() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    double* ptr = Module1.root_vtkImagePlaneWidget_GetNormal(temp);
    double[] elems = new double[3];
    for (uint i = 0 ; i < 3; ++i) 
      elems[i] = *(ptr + i);
    return elems;
  }

  /// <summary>
  /// The native int is returned unchanged.
  /// </summary>
  public int GetSliceIndex() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    return (Module1.root_vtkImagePlaneWidget_GetSliceIndex(temp));
  }

  /// <summary>
  /// The index is forwarded unchanged; this wrapper does no range check.
  /// </summary>
  public void SetSliceIndex(int index) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetSliceIndex(temp, index);
  }

  /// <summary>
  /// Returns the native double unchanged.
  /// </summary>
  public double GetSlicePosition() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    return (Module1.root_vtkImagePlaneWidget_GetSlicePosition(temp));
  }

  /// <summary>
  /// The position is passed straight to the native setter without validation here.
  /// </summary>
  public void SetSlicePosition(double position) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetSlicePosition(temp, position);
  }

  /// <summary>
  /// The int is forwarded as given. The three named variants below call their own entry points and
  /// take no argument.
  /// </summary>
  public void SetResliceInterpolate(int arg0) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetResliceInterpolate(temp, arg0);
  }

  public void SetResliceInterpolateToNearestNeighbour() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetResliceInterpolateToNearestNeighbour(temp);
  }

  public void SetResliceInterpolateToLinear() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetResliceInterpolateToLinear(temp);
  }

  public void SetResliceInterpolateToCubic() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetResliceInterpolateToCubic(temp);
  }

  /// <summary>
  /// Each call wraps the returned pointer in a new vtkImageData, so two calls give two distinct
  /// managed objects even when the native pointer is the same.
  /// </summary>
  public vtkImageData GetResliceOutput() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImagePlaneWidget_GetResliceOutput(temp));
    return new vtkImageData(mangledString, false);
  }

  /// <summary>
  /// Nothing is returned to managed code, so any result must come back through the caller's pd. The
  /// argument is cast before the widget, so a pd that is not a native vtkPolyData throws first.
  /// </summary>
  public void GetPolyData(vtkPolyData pd) {
    IntPtr stemp = pd.GetNativePointer();
    global::vtkPolyData* temp0 = Module1.root_vtkPolyData(stemp.ToPointer());
  if(temp0 == (global::vtkPolyData*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    // stemp is reused here, now for the widget's own handle after the argument has passed its
    // cast.
    stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_GetPolyData(temp, temp0);
  }

  /// <summary>
  /// Like GetResliceOutput, this builds a new vtkTexture wrapper around the returned pointer on
  /// every call.
  /// </summary>
  public vtkTexture GetTexture() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImagePlaneWidget_GetTexture(temp));
    return new vtkTexture(mangledString, false);
  }

  /// <summary>
  /// The orientation code is forwarded unchanged. SetPlaneOrientationToXAxes, ToYAxes and ToZAxes
  /// use separate entry points and take no value.
  /// </summary>
  public void SetPlaneOrientation(int arg0) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetPlaneOrientation(temp, arg0);
  }

  public void SetPlaneOrientationToXAxes() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetPlaneOrientationToXAxes(temp);
  }

  public void SetPlaneOrientationToYAxes() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetPlaneOrientationToYAxes(temp);
  }

  public void SetPlaneOrientationToZAxes() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetPlaneOrientationToZAxes(temp);
  }

  /// <summary>
  /// The picker is cast to vtkAbstractPropPicker before the widget handle is checked. A failure on
  /// either cast throws before SetPicker runs natively.
  /// </summary>
  public void SetPicker(vtkAbstractPropPicker arg0) {
    IntPtr stemp = arg0.GetNativePointer();
    global::vtkAbstractPropPicker* temp0 = Module1.root_vtkAbstractPropPicker(stemp.ToPointer());
  if(temp0 == (global::vtkAbstractPropPicker*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetPicker(temp, temp0);
  }

  /// <summary>
  /// Same argument-then-widget cast order as SetPicker, with the argument cast to vtkTextProperty.
  /// </summary>
  public void SetTextProperty(vtkTextProperty tprop) {
    IntPtr stemp = tprop.GetNativePointer();
    global::vtkTextProperty* temp0 = Module1.root_vtkTextProperty(stemp.ToPointer());
  if(temp0 == (global::vtkTextProperty*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetTextProperty(temp, temp0);
  }

  /// <summary>
  /// Returns a new vtkTextProperty wrapper around whatever native pointer comes back, allocated on
  /// each call.
  /// </summary>
  public vtkTextProperty GetTextProperty() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImagePlaneWidget_GetTextProperty(temp));
    return new vtkTextProperty(mangledString, false);
  }

  /// <summary>
  /// window, level and the copy flag are all passed through as given. copy stays an int and is not
  /// converted to bool here.
  /// </summary>
  public void SetWindowLevel(double window, double level, int copy) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetWindowLevel(temp, window, level, copy);
  }

  /// <summary>
  /// Reads the current native window value directly, without caching.
  /// </summary>
  public double GetWindow() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    return (Module1.root_vtkImagePlaneWidget_GetWindow(temp));
  }

  /// <summary>
  /// Reads the current native level value, paired with GetWindow.
  /// </summary>
  public double GetLevel() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    return (Module1.root_vtkImagePlaneWidget_GetLevel(temp));
  }

  /// <summary>
  /// The status int is returned as the native side reports it.
  /// </summary>
  public int GetCursorDataStatus() {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    return (Module1.root_vtkImagePlaneWidget_GetCursorDataStatus(temp));
  }

  /// <summary>
  /// interact is forwarded unchanged as an int.
  /// </summary>
  public void SetInteraction(int interact) {
    IntPtr stemp = m_instance;
    global::vtkImagePlaneWidget* temp = Module1.root_vtkImagePlaneWidget(stemp.ToPointer());
  if(temp == (global::vtkImagePlaneWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImagePlaneWidget_SetInteraction(temp, interact);
  }

  /// <summary>
  /// base(false) builds the wrapper without a native object. The body then instantiates one and
  /// stores it with SetNativePointer.
  /// </summary>
  public vtkImagePlaneWidget() : base(false) { 
    bool _cleanup = false;
    try
    {
      IntPtr retVal = new IntPtr(Module1.root_vtkImagePlaneWidget_Instantiate());
      this.SetNativePointer(retVal);
      // _cleanup turns true only after the pointer is stored. If Instantiate or SetNativePointer
      // throws, the finally block disposes the base and the exception still propagates.
      _cleanup = true;
    }
    finally
    {
      if (!_cleanup)
      {
        base.Dispose(true);
      }
    }
  }

  /// <summary>
  /// Passes donothing to the base; this constructor creates no native object itself.
  /// </summary>
  public vtkImagePlaneWidget(bool donothing) : base( donothing ) {}
  /// <summary>
  /// Wraps an existing native pointer. NewInstance, SafeDownCast and the object-returning getters
  /// above all use it with bConst false.
  /// </summary>
  public vtkImagePlaneWidget(System.IntPtr native, bool bConst) : base( native, bConst ) {}

  /// <summary>
  /// Empty hook for managed cleanup, called from Dispose before the base releases its state.
  /// </summary>
  private void ReleaseManaged() { }
  /// <summary>
  /// The U1 attribute marshals the flag as a one-byte value. With disposing true, ReleaseManaged
  /// runs and base.Dispose(true) sits in finally, so base cleanup still happens if ReleaseManaged
  /// throws. With disposing false, only base.Dispose(false) runs.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
  if(disposing)
    {
      try
      {
        {
          ReleaseManaged();
        }
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }
 }
}
