namespace vtk {
using System;
using System.Runtime.InteropServices;

/// <summary>
/// Every entry point lives in vtkRenderingCSharp and is bound by name on its first call. The
/// numeric suffixes are part of the exported symbol, so changing one makes that call fail with
/// EntryPointNotFoundException instead of failing when the library loads. The receiver is passed as
/// a HandleRef and other objects as raw void*. The sbyte* returns are native char* strings.
/// </summary>
internal class NativeMethods {
  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe sbyte* vtkCameraInterpolator_GetClassName_129(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCameraInterpolator_NewInstance_130(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCameraInterpolator_SafeDownCast_131(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe int vtkCameraInterpolator_GetNumberOfCameras_132(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe double vtkCameraInterpolator_GetMinimumT_133(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe double vtkCameraInterpolator_GetMaximumT_134(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkCameraInterpolator_Initialize_135(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkCameraInterpolator_AddCamera_136(HandleRef pThis, double t, void* camera);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkCameraInterpolator_RemoveCamera_137(HandleRef pThis, double t);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkCameraInterpolator_InterpolateCamera_138(HandleRef pThis, double t, void* camera);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkCameraInterpolator_SetInterpolationTypeToLinear_139(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkCameraInterpolator_SetInterpolationTypeToSpline_140(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkCameraInterpolator_SetInterpolationTypeToManual_141(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCameraInterpolator_new_142();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkTupleInterpolator_NewInstance_143(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkTupleInterpolator_SafeDownCast_144(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkTupleInterpolator_SetNumberOfComponents_145(HandleRef pThis, int numComp);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe int vtkTupleInterpolator_GetNumberOfTuples_146(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe double vtkTupleInterpolator_GetMinimumT_147(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe double vtkTupleInterpolator_GetMaximumT_148(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkTupleInterpolator_Initialize_149(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkTupleInterpolator_RemoveTuple_150(HandleRef pThis, double t);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkTupleInterpolator_SetInterpolationType_151(HandleRef pThis, int type);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkTupleInterpolator_SetInterpolationTypeToLinear_152(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkTupleInterpolator_SetInterpolationTypeToSpline_153(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkTupleInterpolator_SetInterpolatingSpline_154(HandleRef pThis, void* arg0);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkTupleInterpolator_new_155();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkVisibilitySort_NewInstance_156(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkVisibilitySort_SetDirectionToBackToFront_157(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkVisibilitySort_SetDirectionToFrontToBack_158(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkVisibilitySort_new_159();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCellCenterDepthSort_NewInstance_160(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCellCenterDepthSort_SafeDownCast_161(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCellCenterDepthSort_new_162();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe sbyte* vtkPicker_GetClassName_163(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPicker_NewInstance_164(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPicker_SafeDownCast_165(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPicker_GetProp3Ds_166(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPicker_GetActors_167(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPicker_GetPickedPositions_168(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPicker_new_169();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe sbyte* vtkCellPicker_GetClassName_170(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCellPicker_NewInstance_171(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCellPicker_SafeDownCast_172(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCellPicker_new_173();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe sbyte* vtkPainter_GetClassName_174(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPainter_NewInstance_175(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPainter_pSTATIC_DATA_176();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPainter_pCONSERVE_MEMORY_177();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPainter_pHIGH_QUALITY_178();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void vtkPainter_SetInput_179(HandleRef pThis, void* arg0);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPainter_new_180();

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe sbyte* vtkTupleInterpolator_GetClassName_181(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe sbyte* vtkVisibilitySort_GetClassName_182(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe sbyte* vtkCellCenterDepthSort_GetClassName_183(HandleRef pThis);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkVisibilitySort_SafeDownCast_184(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkPainter_SafeDownCast_185(void* o);

  /// <summary>
  /// This is the generic vtkObject downcast that every static SafeDownCast uses as its first step.
  /// Any wrapped VTK object can be handed in before the cast to a specific class is tried.
  /// </summary>
  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkObject_SafeDownCast_186(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkCamera_SafeDownCast_187(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkSpline_SafeDownCast_188(void* o);

  [DllImport ("vtkRenderingCSharp")]
  internal static extern unsafe void* vtkDataObject_SafeDownCast_189(void* o);
}

/// <summary>
/// Wraps a native vtkCameraInterpolator. It builds a camera path from cameras keyed by t and
/// produces an interpolated camera for a given t.
/// </summary>
public class vtkCameraInterpolator : vtkObject {
  /// <summary>
  /// Returns the native class name. It can name a subclass when this wrapper holds one.
  /// </summary>
  public new unsafe string GetClassName() {
    // The instance pointer is checked against the native class on every call. A wrapper around an
    // object of another class throws ApplicationException before anything reaches the native
    // library.
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    // The throw happens before any native call, so a failed downcast leaves the native object
    // unchanged.
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_str = NativeMethods.vtkCameraInterpolator_GetClassName_129(ptr_ptr);
    // Convert char* to string
    var out_ptr = new IntPtr(out_str);
    // PtrToStringAnsi copies the text into a managed string. The native buffer is not released
    // here, and a zero pointer would give null.
    return Marshal.PtrToStringAnsi(out_ptr);
  }

  /// <summary>
  /// Creates a fresh native object of the same class and wraps it. The new object is not a copy of
  /// this one's state.
  /// </summary>
  public new unsafe vtkCameraInterpolator NewInstance() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkCameraInterpolator_NewInstance_130(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkCameraInterpolator(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// This downcast has two steps. The native pointer is first checked as a vtkObject, which throws
  /// ApplicationException on failure, and is then cast to this class. A null o throws
  /// NullReferenceException at GetNativePointer. The result is a new wrapper built with bConst
  /// false, so it is a different managed object from o even though both hold the same native
  /// pointer.
  /// </summary>
  public static new unsafe vtkCameraInterpolator SafeDownCast(vtkObject o) {
    var ptr = o.GetNativePointer();
    // get a pointer to the native ptr
    var obj_ptr = NativeMethods.vtkObject_SafeDownCast_186(ptr.ToPointer());
    if (obj_ptr == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // convert pointer to the appropriate class type
    var out_ptr = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(obj_ptr);
    if (out_ptr == null) {
      return null;
    }
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkCameraInterpolator(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Returns the number of keyframe cameras added with AddCamera.
  /// </summary>
  public unsafe int GetNumberOfCameras() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    return NativeMethods.vtkCameraInterpolator_GetNumberOfCameras_132(ptr_ptr);
  }

  /// <summary>
  /// Together with GetMaximumT, this gives the span of t covered by the added cameras.
  /// </summary>
  public unsafe double GetMinimumT() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    return NativeMethods.vtkCameraInterpolator_GetMinimumT_133(ptr_ptr);
  }

  public unsafe double GetMaximumT() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    return NativeMethods.vtkCameraInterpolator_GetMaximumT_134(ptr_ptr);
  }

  public unsafe void Initialize() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkCameraInterpolator_Initialize_135(ptr_ptr);
  }

  /// <summary>
  /// The camera is checked before this instance. A camera that is not a native vtkCamera throws
  /// before the instance check, and a null camera throws NullReferenceException at
  /// GetNativePointer.
  /// </summary>
  public unsafe void AddCamera(double t, vtkCamera camera) {
    var ptr1 = camera.GetNativePointer();
    // get a pointer to the native ptr
    var temp1 = NativeMethods.vtkCamera_SafeDownCast_187(ptr1.ToPointer());
    if (temp1 == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    // Each camera is keyed by t, and RemoveCamera takes the same t to take it out again.
    NativeMethods.vtkCameraInterpolator_AddCamera_136(ptr_ptr, t, temp1);
  }

  public unsafe void RemoveCamera(double t) {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkCameraInterpolator_RemoveCamera_137(ptr_ptr, t);
  }

  /// <summary>
  /// Writes the view interpolated at time t into the supplied camera instead of returning a new
  /// one. The caller keeps ownership of that camera.
  /// </summary>
  public unsafe void InterpolateCamera(double t, vtkCamera camera) {
    var ptr1 = camera.GetNativePointer();
    // get a pointer to the native ptr
    var temp1 = NativeMethods.vtkCamera_SafeDownCast_187(ptr1.ToPointer());
    if (temp1 == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkCameraInterpolator_InterpolateCamera_138(ptr_ptr, t, temp1);
  }

  public unsafe void SetInterpolationTypeToLinear() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkCameraInterpolator_SetInterpolationTypeToLinear_139(ptr_ptr);
  }

  public unsafe void SetInterpolationTypeToSpline() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkCameraInterpolator_SetInterpolationTypeToSpline_140(ptr_ptr);
  }

  /// <summary>
  /// Manual leaves the interpolation of each camera parameter to be set separately, instead of one
  /// type for all.
  /// </summary>
  public unsafe void SetInterpolationTypeToManual() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCameraInterpolator_SafeDownCast_131(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkCameraInterpolator_SetInterpolationTypeToManual_141(ptr_ptr);
  }

  /// <summary>
  /// The native object is created and installed first. loadingNative turns true only after
  /// SetNativePointer returns. If either step throws, the finally block disposes the partly built
  /// wrapper before the exception leaves the constructor.
  /// </summary>
  public unsafe vtkCameraInterpolator() : base(false) {
    var loadingNative = false;
    try {
      var out_ptr = NativeMethods.vtkCameraInterpolator_new_142();
      var out_ptr1 = new IntPtr(out_ptr);
      this.SetNativePointer(out_ptr1);
      loadingNative = true;
    } finally {
      if (!loadingNative) {
        Dispose(true);
      }
    }
  }

  public vtkCameraInterpolator([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) {}

  /// <summary>
  /// Wraps an existing native pointer without creating a new native object. NewInstance,
  /// SafeDownCast and the picker's collection getters use this constructor and always pass false
  /// for bConst.
  /// </summary>
  public vtkCameraInterpolator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {}

  void DoNothing() { }

  /// <summary>
  /// base.Dispose sits in finally so the base release runs even if cleanup in this class throws.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    try {
      if (disposing) {
        DoNothing();
      }
    } finally {
      base.Dispose(disposing);
    }
  }
}

/// <summary>
/// Wraps a native vtkTupleInterpolator. It interpolates fixed-width tuples of doubles keyed by t.
/// </summary>
public class vtkTupleInterpolator : vtkObject {
  public new unsafe string GetClassName() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_str = NativeMethods.vtkTupleInterpolator_GetClassName_181(ptr_ptr);
    // Convert char* to string
    var out_ptr = new IntPtr(out_str);
    return Marshal.PtrToStringAnsi(out_ptr);
  }

  public new unsafe vtkTupleInterpolator NewInstance() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkTupleInterpolator_NewInstance_143(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkTupleInterpolator(out_nptr, false);
    return out_instance;

  }

  public static new unsafe vtkTupleInterpolator SafeDownCast(vtkObject o) {
    var ptr = o.GetNativePointer();
    // get a pointer to the native ptr
    var obj_ptr = NativeMethods.vtkObject_SafeDownCast_186(ptr.ToPointer());
    if (obj_ptr == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // convert pointer to the appropriate class type
    var out_ptr = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(obj_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkTupleInterpolator(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Sets the width of every tuple. This must be in place before tuples are added, since each tuple
  /// is read with that many components.
  /// </summary>
  public unsafe void SetNumberOfComponents(int numComp) {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkTupleInterpolator_SetNumberOfComponents_145(ptr_ptr, numComp);
  }

  public unsafe int GetNumberOfTuples() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    return NativeMethods.vtkTupleInterpolator_GetNumberOfTuples_146(ptr_ptr);
  }

  /// <summary>
  /// Together with GetMaximumT, this gives the span of t covered by the stored tuples.
  /// </summary>
  public unsafe double GetMinimumT() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    return NativeMethods.vtkTupleInterpolator_GetMinimumT_147(ptr_ptr);
  }

  public unsafe double GetMaximumT() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    return NativeMethods.vtkTupleInterpolator_GetMaximumT_148(ptr_ptr);
  }

  public unsafe void Initialize() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkTupleInterpolator_Initialize_149(ptr_ptr);
  }

  /// <summary>
  /// Removes the tuple keyed by t.
  /// </summary>
  public unsafe void RemoveTuple(double t) {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkTupleInterpolator_RemoveTuple_150(ptr_ptr, t);
  }

  /// <summary>
  /// The int is passed to the native side unchecked. The named setters below choose linear or
  /// spline without the caller needing the numeric codes.
  /// </summary>
  public unsafe void SetInterpolationType(int type) {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkTupleInterpolator_SetInterpolationType_151(ptr_ptr, type);
  }

  public unsafe void SetInterpolationTypeToLinear() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkTupleInterpolator_SetInterpolationTypeToLinear_152(ptr_ptr);
  }

  public unsafe void SetInterpolationTypeToSpline() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkTupleInterpolator_SetInterpolationTypeToSpline_153(ptr_ptr);
  }

  /// <summary>
  /// The spline is checked before this instance, as in AddCamera. A null spline throws
  /// NullReferenceException at GetNativePointer.
  /// </summary>
  public unsafe void SetInterpolatingSpline(vtkSpline arg0) {
    var ptr1 = arg0.GetNativePointer();
    // get a pointer to the native ptr
    var temp1 = NativeMethods.vtkSpline_SafeDownCast_188(ptr1.ToPointer());
    if (temp1 == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkTupleInterpolator_SafeDownCast_144(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkTupleInterpolator_SetInterpolatingSpline_154(ptr_ptr, temp1);
  }

  /// <summary>
  /// Uses the same create-then-install pattern as the vtkCameraInterpolator constructor. A throw
  /// before loadingNative is set disposes the wrapper.
  /// </summary>
  public unsafe vtkTupleInterpolator() : base(false) {
    var loadingNative = false;
    try {
      var out_ptr = NativeMethods.vtkTupleInterpolator_new_155();
      var out_ptr1 = new IntPtr(out_ptr);
      this.SetNativePointer(out_ptr1);
      loadingNative = true;
    } finally {
      if (!loadingNative) {
        Dispose(true);
      }
    }
  }

  public vtkTupleInterpolator([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) {}

  public vtkTupleInterpolator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {}

  void DoNothing() { }

  /// <summary>
  /// base.Dispose runs in finally, so the base release is reached whatever happens in this class.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    try {
      if (disposing) {
        DoNothing();
      }
    } finally {
      base.Dispose(disposing);
    }
  }
}

/// <summary>
/// Wraps a native vtkVisibilitySort, which orders cells by depth along the view direction for
/// rendering.
/// </summary>
public class vtkVisibilitySort : vtkObject {
  public new unsafe string GetClassName() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkVisibilitySort_SafeDownCast_184(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_str = NativeMethods.vtkVisibilitySort_GetClassName_182(ptr_ptr);
    // Convert char* to string
    var out_ptr = new IntPtr(out_str);
    return Marshal.PtrToStringAnsi(out_ptr);
  }

  public new unsafe vtkVisibilitySort NewInstance() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkVisibilitySort_SafeDownCast_184(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkVisibilitySort_NewInstance_156(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkVisibilitySort(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Back to front is the order translucent cells must be drawn in for blending to composite
  /// correctly.
  /// </summary>
  public unsafe void SetDirectionToBackToFront() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkVisibilitySort_SafeDownCast_184(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkVisibilitySort_SetDirectionToBackToFront_157(ptr_ptr);
  }

  public unsafe void SetDirectionToFrontToBack() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkVisibilitySort_SafeDownCast_184(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkVisibilitySort_SetDirectionToFrontToBack_158(ptr_ptr);
  }

  /// <summary>
  /// Uses the same create-then-install pattern as the other constructors. The wrapper is disposed
  /// if creation or installation throws.
  /// </summary>
  public unsafe vtkVisibilitySort() : base(false) {
    var loadingNative = false;
    try {
      var out_ptr = NativeMethods.vtkVisibilitySort_new_159();
      var out_ptr1 = new IntPtr(out_ptr);
      this.SetNativePointer(out_ptr1);
      loadingNative = true;
    } finally {
      if (!loadingNative) {
        Dispose(true);
      }
    }
  }

  public vtkVisibilitySort([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) {}

  public vtkVisibilitySort(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {}

  void DoNothing() { }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    try {
      if (disposing) {
        DoNothing();
      }
    } finally {
      base.Dispose(disposing);
    }
  }
}

/// <summary>
/// Orders cells by the depth of each cell's center. This is an approximation: large or intersecting
/// cells can still be drawn out of true depth order. Every vtkVisibilitySort method also applies to
/// this class.
/// </summary>
public class vtkCellCenterDepthSort : vtkVisibilitySort {
  public new unsafe string GetClassName() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCellCenterDepthSort_SafeDownCast_161(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_str = NativeMethods.vtkCellCenterDepthSort_GetClassName_183(ptr_ptr);
    // Convert char* to string
    var out_ptr = new IntPtr(out_str);
    return Marshal.PtrToStringAnsi(out_ptr);
  }

  public new unsafe vtkCellCenterDepthSort NewInstance() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCellCenterDepthSort_SafeDownCast_161(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkCellCenterDepthSort_NewInstance_160(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkCellCenterDepthSort(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Uses the same two-step downcast as vtkCameraInterpolator.SafeDownCast, but the second cast
  /// targets the cell center sort class.
  /// </summary>
  public static new unsafe vtkCellCenterDepthSort SafeDownCast(vtkObject o) {
    var ptr = o.GetNativePointer();
    // get a pointer to the native ptr
    var obj_ptr = NativeMethods.vtkObject_SafeDownCast_186(ptr.ToPointer());
    if (obj_ptr == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // convert pointer to the appropriate class type
    var out_ptr = NativeMethods.vtkCellCenterDepthSort_SafeDownCast_161(obj_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkCellCenterDepthSort(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Creates its own native object instead of relying on the vtkVisibilitySort constructor. The
  /// same disposal on failure applies.
  /// </summary>
  public unsafe vtkCellCenterDepthSort() : base(false) {
    var loadingNative = false;
    try {
      var out_ptr = NativeMethods.vtkCellCenterDepthSort_new_162();
      var out_ptr1 = new IntPtr(out_ptr);
      this.SetNativePointer(out_ptr1);
      loadingNative = true;
    } finally {
      if (!loadingNative) {
        Dispose(true);
      }
    }
  }

  public vtkCellCenterDepthSort([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) {}

  public vtkCellCenterDepthSort(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {}

  void DoNothing() { }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    try {
      if (disposing) {
        DoNothing();
      }
    } finally {
      base.Dispose(disposing);
    }
  }
}

/// <summary>
/// Wraps a native vtkPicker, which finds props along a ray cast from a screen position.
/// </summary>
public class vtkPicker : vtkAbstractPropPicker {
  public new unsafe string GetClassName() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPicker_SafeDownCast_165(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_str = NativeMethods.vtkPicker_GetClassName_163(ptr_ptr);
    // Convert char* to string
    var out_ptr = new IntPtr(out_str);
    return Marshal.PtrToStringAnsi(out_ptr);
  }

  public new unsafe vtkPicker NewInstance() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPicker_SafeDownCast_165(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkPicker_NewInstance_164(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkPicker(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Uses the same two-step downcast as the other SafeDownCast methods. A null o throws
  /// NullReferenceException before any native call.
  /// </summary>
  public static new unsafe vtkPicker SafeDownCast(vtkObject o) {
    var ptr = o.GetNativePointer();
    // get a pointer to the native ptr
    var obj_ptr = NativeMethods.vtkObject_SafeDownCast_186(ptr.ToPointer());
    if (obj_ptr == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // convert pointer to the appropriate class type
    var out_ptr = NativeMethods.vtkPicker_SafeDownCast_165(obj_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkPicker(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Each call makes a new managed wrapper around the picker's own collection, so two calls return
  /// different objects for the same native collection. Match them by native pointer, not by
  /// reference. The contents reflect the most recent pick.
  /// </summary>
  public unsafe vtkProp3DCollection GetProp3Ds() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPicker_SafeDownCast_165(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkPicker_GetProp3Ds_166(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkProp3DCollection(out_nptr, false);
    return out_instance;
  }

  /// <summary>
  /// Like GetProp3Ds, each call returns a fresh wrapper, here over the actors hit by the last pick.
  /// </summary>
  public unsafe vtkActorCollection GetActors() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPicker_SafeDownCast_165(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkPicker_GetActors_167(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkActorCollection(out_nptr, false);
    return out_instance;
  }

  /// <summary>
  /// Each call returns a fresh wrapper over the native point list that holds the pick positions in
  /// world coordinates.
  /// </summary>
  public unsafe vtkPoints GetPickedPositions() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPicker_SafeDownCast_165(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkPicker_GetPickedPositions_168(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkPoints(out_nptr, false);
    return out_instance;
  }

  /// <summary>
  /// Uses the same create-then-install pattern. A throw before loadingNative is set disposes the
  /// partly built wrapper.
  /// </summary>
  public unsafe vtkPicker() : base(false) {
    var loadingNative = false;
    try {
      var out_ptr = NativeMethods.vtkPicker_new_169();
      var out_ptr1 = new IntPtr(out_ptr);
      this.SetNativePointer(out_ptr1);
      loadingNative = true;
    } finally {
      if (!loadingNative) {
        Dispose(true);
      }
    }
  }

  public vtkPicker([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) {}

  public vtkPicker(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {}

  void DoNothing() { }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    try {
      if (disposing) {
        DoNothing();
      }
    } finally {
      base.Dispose(disposing);
    }
  }
}

/// <summary>
/// Wraps a native vtkCellPicker. Every vtkPicker method applies to it, while the methods declared
/// here check for the cell picker class itself.
/// </summary>
public class vtkCellPicker : vtkPicker {
  public new unsafe string GetClassName() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCellPicker_SafeDownCast_172(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_str = NativeMethods.vtkCellPicker_GetClassName_170(ptr_ptr);
    // Convert char* to string
    var out_ptr = new IntPtr(out_str);
    return Marshal.PtrToStringAnsi(out_ptr);
  }

  public new unsafe vtkCellPicker NewInstance() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkCellPicker_SafeDownCast_172(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkCellPicker_NewInstance_171(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkCellPicker(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Uses the same two-step downcast. The first step accepts any vtkObject, and the second targets
  /// the cell picker class.
  /// </summary>
  public static new unsafe vtkCellPicker SafeDownCast(vtkObject o) {
    var ptr = o.GetNativePointer();
    // get a pointer to the native ptr
    var obj_ptr = NativeMethods.vtkObject_SafeDownCast_186(ptr.ToPointer());
    if (obj_ptr == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // convert pointer to the appropriate class type
    var out_ptr = NativeMethods.vtkCellPicker_SafeDownCast_172(obj_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkCellPicker(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Creates its own native object instead of relying on the vtkPicker constructor. The same
  /// disposal on failure applies.
  /// </summary>
  public unsafe vtkCellPicker() : base(false) {
    var loadingNative = false;
    try {
      var out_ptr = NativeMethods.vtkCellPicker_new_173();
      var out_ptr1 = new IntPtr(out_ptr);
      this.SetNativePointer(out_ptr1);
      loadingNative = true;
    } finally {
      if (!loadingNative) {
        Dispose(true);
      }
    }
  }

  public vtkCellPicker([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) {}

  public vtkCellPicker(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {}

  void DoNothing() { }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    try {
      if (disposing) {
        DoNothing();
      }
    } finally {
      base.Dispose(disposing);
    }
  }
}

/// <summary>
/// Wraps a native vtkPainter. Its static keys are read without any instance.
/// </summary>
public class vtkPainter : vtkObject {
  public new unsafe string GetClassName() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPainter_SafeDownCast_185(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_str = NativeMethods.vtkPainter_GetClassName_174(ptr_ptr);
    // Convert char* to string
    var out_ptr = new IntPtr(out_str);
    return Marshal.PtrToStringAnsi(out_ptr);
  }

  public new unsafe vtkPainter NewInstance() {
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPainter_SafeDownCast_185(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    // get a pointer to the native ptr
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    var out_ptr = NativeMethods.vtkPainter_NewInstance_175(ptr_ptr);
    // convert out ptr to an instance
    var out_nptr = new IntPtr(out_ptr);
    var out_instance = new vtkPainter(out_nptr, false);
    return out_instance;

  }

  /// <summary>
  /// Returns a key used in vtkInformation. Each call wraps the same native key in a new managed
  /// object, so keys must be matched by native pointer, not by reference. No instance check is made
  /// because the key belongs to the class rather than to an object.
  /// </summary>
  public static unsafe vtkInformationIntegerKey STATIC_DATA() {
    var _native = NativeMethods.vtkPainter_pSTATIC_DATA_176();
    var _nativeCache = new IntPtr(_native);
    var _return = new vtkInformationIntegerKey(_nativeCache, false);
    return _return;
  }

  /// <summary>
  /// Follows the same rules as STATIC_DATA: each call returns a new wrapper around one shared
  /// native key.
  /// </summary>
  public static unsafe vtkInformationIntegerKey CONSERVE_MEMORY() {
    var _native = NativeMethods.vtkPainter_pCONSERVE_MEMORY_177();
    var _nativeCache = new IntPtr(_native);
    var _return = new vtkInformationIntegerKey(_nativeCache, false);
    return _return;
  }

  /// <summary>
  /// Follows the same rules as STATIC_DATA: each call returns a new wrapper around one shared
  /// native key.
  /// </summary>
  public static unsafe vtkInformationIntegerKey HIGH_QUALITY() {
    var _native = NativeMethods.vtkPainter_pHIGH_QUALITY_178();
    var _nativeCache = new IntPtr(_native);
    var _return = new vtkInformationIntegerKey(_nativeCache, false);
    return _return;
  }

  /// <summary>
  /// The data object is checked before this painter. A null argument throws NullReferenceException
  /// at GetNativePointer, and a non-vtkDataObject throws ApplicationException before the painter is
  /// touched.
  /// </summary>
  public unsafe void SetInput(vtkDataObject arg0) {
    var ptr1 = arg0.GetNativePointer();
    // get a pointer to the native ptr
    var temp1 = NativeMethods.vtkDataObject_SafeDownCast_189(ptr1.ToPointer());
    if (temp1 == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr = m_instance;
    // convert pointer to the appropriate class type
    var native = NativeMethods.vtkPainter_SafeDownCast_185(ptr.ToPointer());
    if (native == null) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }
    var ptr_ptr = new HandleRef(null, new IntPtr(native));
    NativeMethods.vtkPainter_SetInput_179(ptr_ptr, temp1);
  }

  /// <summary>
  /// Uses the same create-then-install pattern as the other constructors. The wrapper is disposed
  /// if either step throws.
  /// </summary>
  public unsafe vtkPainter() : base(false) {
    var loadingNative = false;
    try {
      var out_ptr = NativeMethods.vtkPainter_new_180();
      var out_ptr1 = new IntPtr(out_ptr);
      this.SetNativePointer(out_ptr1);
      loadingNative = true;
    } finally {
      if (!loadingNative) {
        Dispose(true);
      }
    }
  }

  public vtkPainter([MarshalAs(UnmanagedType.U1)] bool donothing)
    : base(donothing) {}

  public vtkPainter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
    : base(native, bConst) {}

  void DoNothing() { }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    try {
      if (disposing) {
        DoNothing();
      }
    } finally {
      base.Dispose(disposing);
    }
  }
}
}
