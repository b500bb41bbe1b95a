/*
 * Wraps a native image tracer widget using the same scheme. Each member casts m_instance with
 * Module1.root_vtkImageTracerWidget, throws ApplicationException on a zero result, and forwards to
 * a Module1 entry point. Handle positions come back as copied three-double arrays, the glyph
 * source as a new vtkGlyphSource2D wrapper, and the traced path through a caller-supplied
 * vtkPolyData. Members taking another wrapper cast that argument before the widget. Construction
 * instantiates the native object, and Dispose chains to the vtk3DWidget cleanup.
 */
namespace vtk{
 using System;
 using System.Runtime.InteropServices;


/// <summary>
/// Native handle storage and base disposal come from vtk3DWidget.
/// </summary>
public unsafe class vtkImageTracerWidget : vtk3DWidget {
  /// <summary>
  /// Hides, not overrides, the base GetClassName. The native char pointer is copied to a managed
  /// string with PtrToStringAnsi.
  /// </summary>
  public new string GetClassName(){
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  // Zero means m_instance is not this native class; every member below repeats this guard before
  // calling native code.
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImageTracerWidget_GetClassName(temp));
    return Marshal.PtrToStringAnsi(mangledString);
  }

  public vtkImageTracerWidget NewInstance() {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImageTracerWidget_NewInstance(temp));
    return new vtkImageTracerWidget(mangledString, false);
  }

  /// <summary>
  /// Casts the argument to vtkObject, throwing on zero. It then wraps the pointer returned by the
  /// class-specific cast in a new vtkImageTracerWidget with bConst false.
  /// </summary>
  public new static vtkImageTracerWidget SafeDownCast(vtkObject o) {
    IntPtr stemp = o.GetNativePointer();
    global::vtkObject* temp = Module1.root_vtkObject(stemp.ToPointer());
  if(temp == (global::vtkObject*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImageTracerWidget(temp));
    return new vtkImageTracerWidget(mangledString, false);
  }

  /// <summary>
  /// prop is cast to vtkProp before the widget handle, so an unsuitable prop throws before the
  /// widget check.
  /// </summary>
  public void SetViewProp(vtkProp prop) {
    IntPtr stemp = prop.GetNativePointer();
    global::vtkProp* temp0 = Module1.root_vtkProp(stemp.ToPointer());
  if(temp0 == (global::vtkProp*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetViewProp(temp, temp0);
  }

  /// <summary>
  /// This and the Y and Z variants take no argument and each call a separate native entry point.
  /// </summary>
  public void SetProjectionNormalToXAxes() {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetProjectionNormalToXAxes(temp);
  }

  public void SetProjectionNormalToYAxes() {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetProjectionNormalToYAxes(temp);
  }

  public void SetProjectionNormalToZAxes() {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetProjectionNormalToZAxes(temp);
  }

  /// <summary>
  /// The position is forwarded unchanged.
  /// </summary>
  public void SetProjectionPosition(double position) {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetProjectionPosition(temp, position);
  }

  /// <summary>
  /// snap stays an int and is passed through as given.
  /// </summary>
  public void SetSnapToImage(int snap) {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetSnapToImage(temp, snap);
  }

  /// <summary>
  /// No managed result is returned, so the path can only reach the caller through pd. pd is cast
  /// before the widget.
  /// </summary>
  public void GetPath(vtkPolyData pd) {
    IntPtr stemp = pd.GetNativePointer();
    global::vtkPolyData* temp0 = Module1.root_vtkPolyData(stemp.ToPointer());
  if(temp0 == (global::vtkPolyData*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_GetPath(temp, temp0);
  }

  /// <summary>
  /// Every call creates a new vtkGlyphSource2D wrapper around the returned pointer.
  /// </summary>
  public vtkGlyphSource2D GetGlyphSource() {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    IntPtr mangledString = new IntPtr(Module1.root_vtkImageTracerWidget_GetGlyphSource(temp));
    return new vtkGlyphSource2D(mangledString, false);
  }

  /// <summary>
  /// The handle number and coordinates go to native code unchanged; this wrapper does no index
  /// check.
  /// </summary>
  public void SetHandlePosition(int handle, double x, double y, double z) {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetHandlePosition(temp, handle, x, y, z);
  }

  public double[] GetHandlePosition(int handle) {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    // Copies three doubles for the chosen handle into a new array; for example, handle 2 at (1, 2,
    // 3) yields a separate array {1, 2, 3}.
    double* ptr = Module1.root_vtkImageTracerWidget_GetHandlePosition(temp, handle);
    double[] elems = new double[3];
    for (uint i = 0 ; i < 3; ++i) 
      elems[i] = *(ptr + i);
    return elems;
  }

  public void SetInteraction(int interact) {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetInteraction(temp, interact);
  }

  /// <summary>
  /// The points are cast to vtkPoints before the widget handle is checked.
  /// </summary>
  public void InitializeHandles(vtkPoints arg0) {
    IntPtr stemp = arg0.GetNativePointer();
    global::vtkPoints* temp0 = Module1.root_vtkPoints(stemp.ToPointer());
  if(temp0 == (global::vtkPoints*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_InitializeHandles(temp, temp0);
  }

  /// <summary>
  /// Returns the native int unchanged, without converting it to bool.
  /// </summary>
  public int IsClosed() {
    IntPtr stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    return (Module1.root_vtkImageTracerWidget_IsClosed(temp));
  }

  /// <summary>
  /// Callers get a compiler warning. SetViewProp takes the same vtkProp argument with the same cast
  /// order.
  /// </summary>
  [Obsolete("This method declared deprecated")]
  public void SetProp(vtkProp prop) {
    IntPtr stemp = prop.GetNativePointer();
    global::vtkProp* temp0 = Module1.root_vtkProp(stemp.ToPointer());
  if(temp0 == (global::vtkProp*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    stemp = m_instance;
    global::vtkImageTracerWidget* temp = Module1.root_vtkImageTracerWidget(stemp.ToPointer());
  if(temp == (global::vtkImageTracerWidget*) 0)
     throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.root_vtkImageTracerWidget_SetProp(temp, temp0);
  }

  /// <summary>
  /// Same construction pattern as vtkImagePlaneWidget: base(false), then Instantiate, then
  /// SetNativePointer.
  /// </summary>
  public vtkImageTracerWidget() : base(false) { 
    bool _cleanup = false;
    try
    {
      IntPtr retVal = new IntPtr(Module1.root_vtkImageTracerWidget_Instantiate());
      this.SetNativePointer(retVal);
      _cleanup = true;
    }
    finally
    {
      // Reached with _cleanup false only when Instantiate or SetNativePointer threw; the base is
      // disposed and the exception propagates.
      if (!_cleanup)
      {
        base.Dispose(true);
      }
    }
  }

  public vtkImageTracerWidget(bool donothing) : base( donothing ) {}
  /// <summary>
  /// Wraps an existing native pointer; SafeDownCast, NewInstance and GetGlyphSource-style getters
  /// build wrappers through this form.
  /// </summary>
  public vtkImageTracerWidget(System.IntPtr native, bool bConst) : base( native, bConst ) {}

  /// <summary>
  /// There is no managed cleanup step here, so the try is empty. finally still calls
  /// base.Dispose(true) when disposing, and base.Dispose(false) otherwise.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
  if(disposing)
    {
      try
      {
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }
 }
}
