/*
 * Exposes a native glyph filter to managed code through the pointer in m_instance. Each method
 * downcasts that pointer to the native type, throws ApplicationException if the cast gives null,
 * then forwards to Module1. The wrapper adds a boolean icon-size switch with a getter, and nine
 * argument-free setters whose choice of placement is encoded in the method name, from top right to
 * bottom left.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkIconGlyphFilter : vtkPolyDataAlgorithm
    {
    public new unsafe string GetClassName() {
      IntPtr ptr0 = m_instance;
      // Casting on every call catches a pointer of the wrong native type before it is used.
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
      IntPtr retnative = new IntPtr(ret);
      // PtrToStringAnsi copies the ANSI name into a new managed string.
      return Marshal.PtrToStringAnsi(retnative);
    }
    public new unsafe vtkIconGlyphFilter NewInstance() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkIconGlyphFilter* ret = Module1.vtkIconGlyphFilter_NewInstance(native);
      IntPtr retnative = new IntPtr(ret);
      // The new native object is wrapped with bConst false.
      return new vtkIconGlyphFilter(retnative, false);
    }
    public static new unsafe vtkIconGlyphFilter SafeDownCast(vtkObject o) {
      IntPtr ptr0 = ((vtkObjectBase)o).GetNativePointer();
      global::vtkObject* obj = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (obj == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Only the first cast, to the generic object type, is checked for null; the pointer from
      // this second cast is wrapped as returned.
      global::vtkIconGlyphFilter* ret = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)obj);
      IntPtr retnative = new IntPtr(ret);
      return new vtkIconGlyphFilter(retnative, false);
    }
    /// <summary>
    /// The flag is marshalled as a single byte, U1, and forwarded unchanged.
    /// </summary>
    public unsafe void SetUseIconSize([MarshalAs(UnmanagedType.U1)] bool b) {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetUseIconSize(native, b);
    }
    /// <summary>
    /// The return value is marshalled as a single byte, matching the U1 parameter of
    /// SetUseIconSize.
    /// </summary>
    [return : MarshalAs(UnmanagedType.U1)]
    public unsafe bool GetUseIconSize() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The value comes straight from the native object; nothing is cached on the managed side, so
      // the getter reflects the last value stored natively.
      return Module1.vtkIconGlyphFilter_GetUseIconSize(native);
    }
    /// <summary>
    /// The nine gravity setters share one shape: downcast, null check, then a native call with no
    /// argument besides the object itself.
    /// </summary>
    public unsafe void SetGravityToTopRight() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToTopRight(native);
    }
    public unsafe void SetGravityToTopCenter() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToTopCenter(native);
    }
    public unsafe void SetGravityToTopLeft() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToTopLeft(native);
    }
    public unsafe void SetGravityToCenterRight() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToCenterRight(native);
    }
    /// <summary>
    /// CenterCenter is the middle entry of the three-by-three grid of positions the nine setters
    /// cover.
    /// </summary>
    public unsafe void SetGravityToCenterCenter() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToCenterCenter(native);
    }
    public unsafe void SetGravityToCenterLeft() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToCenterLeft(native);
    }
    public unsafe void SetGravityToBottomRight() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToBottomRight(native);
    }
    public unsafe void SetGravityToBottomCenter() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToBottomCenter(native);
    }
    /// <summary>
    /// BottomLeft is the last of the nine gravity setters.
    /// </summary>
    public unsafe void SetGravityToBottomLeft() {
      IntPtr ptr0 = m_instance;
      global::vtkIconGlyphFilter* native = Module1.vtkIconGlyphFilter_SafeDownCast((global::vtkObjectBase*)ptr0.ToPointer());
      if (native == null) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkIconGlyphFilter_SetGravityToBottomLeft(native);
    }
    public unsafe vtkIconGlyphFilter() : base(false)
    {
      bool success = false;
      try {
      // If New or SetNativePointer throws, success stays false and the finally block calls
      // base.Dispose(true) before the exception leaves the constructor.
      IntPtr ptr0 = new IntPtr(Module1.vtkIconGlyphFilter_New());
      SetNativePointer(ptr0);
      success = true;
      } finally {
      if (!success) {
      base.Dispose(true);
      }
      }
    }
    public vtkIconGlyphFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Wraps a pointer that already exists; NewInstance and SafeDownCast pass bConst false here.
    /// </summary>
    public vtkIconGlyphFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst): base(native, bConst)
    {
    }
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The flag reaches the base unchanged whichever branch runs.
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
  }
}
