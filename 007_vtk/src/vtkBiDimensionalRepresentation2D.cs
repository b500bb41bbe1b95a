/*
 * Exposes a native widget representation to managed code: it accepts a handle representation, can
 * be told to instantiate handle representations, takes an unsigned ID and reports its label text.
 * Every method resolves this object's handle with Module1.mp and throws ApplicationException on a
 * zero result before making one native call. vtkBiDimensionalWidget.SetRepresentation resolves its
 * argument with the same mp routine, so instances of this class are what that widget accepts.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkBiDimensionalRepresentation2D : vtkWidgetRepresentation
  {
    public new unsafe string GetClassName()
    {
      global::vtkBiDimensionalRepresentation2D* self;
      IntPtr namePtr;
      sbyte* name;
      self = Module1.mp((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      name = Module1.jt((global::vtkObjectBase*)(void*)self);
      namePtr = new IntPtr((void*)name);
      return Marshal.PtrToStringAnsi(namePtr);
    }

    public new unsafe vtkBiDimensionalRepresentation2D NewInstance()
    {
      global::vtkBiDimensionalRepresentation2D* self;
      IntPtr resultPtr;
      global::vtkBiDimensionalRepresentation2D* result;
      self = Module1.mp((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.mq(self);
      resultPtr = new IntPtr((void*)result);
      return new vtkBiDimensionalRepresentation2D(resultPtr, false);
    }

    public new static unsafe vtkBiDimensionalRepresentation2D SafeDownCast(vtkObject o)
    {
      global::vtkObject* obj;
      IntPtr resultPtr;
      global::vtkBiDimensionalRepresentation2D* result;
      obj = Module1.ke((global::vtkObjectBase*)(void*)((vtkObjectBase)o).GetNativePointer());
      if (new IntPtr((void*)obj) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.mp((global::vtkObjectBase*)(void*)obj);
      resultPtr = new IntPtr((void*)result);
      return new vtkBiDimensionalRepresentation2D(resultPtr, false);
    }

    /// <summary>
    /// Resolves handle with kx first and this object with mp second, both checked for zero, then
    /// passes the two pointers to ms.
    /// </summary>
    public unsafe void SetHandleRepresentation(vtkHandleRepresentation handle)
    {
      global::vtkBiDimensionalRepresentation2D* self;
      global::vtkHandleRepresentation* nativeHandle;
      IntPtr instance;
      nativeHandle = Module1.kx((global::vtkObjectBase*)(void*)((vtkObjectBase)handle).GetNativePointer());
      if (new IntPtr((void*)nativeHandle) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.mp((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.ms(self, nativeHandle);
    }

    /// <summary>
    /// Takes no arguments: it only resolves the handle through mp and calls mt, so any effect
    /// happens on the native object alone.
    /// </summary>
    public unsafe void InstantiateHandleRepresentation()
    {
      global::vtkBiDimensionalRepresentation2D* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.mp((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.mt(self);
    }

    /// <summary>
    /// id is a uint, so any value from 0 to 4294967295 is passed unchanged to mu, and negative
    /// values cannot be expressed from C#.
    /// </summary>
    public unsafe void SetID(uint id)
    {
      global::vtkBiDimensionalRepresentation2D* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.mp((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.mu(self, id);
    }

    /// <summary>
    /// Copies the char pointer from mv into a managed string. A zero pointer yields null, and later
    /// native changes to the text do not alter a string already returned.
    /// </summary>
    public unsafe string GetLabelText()
    {
      global::vtkBiDimensionalRepresentation2D* self;
      IntPtr instance;
      sbyte* text;
      IntPtr textPtr;
      instance = base.m_instance;
      self = Module1.mp((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      text = Module1.mv(self);
      textPtr = new IntPtr((void*)text);
      return Marshal.PtrToStringAnsi(textPtr);
    }

    /// <summary>
    /// Builds the native object with mr. A failure before succeeded is set makes the finally block
    /// dispose the wrapper, and then the exception propagates.
    /// </summary>
    public unsafe vtkBiDimensionalRepresentation2D()
      : base(false)
    {
      IntPtr native;
      bool succeeded = false;
      try
      {
        native = new IntPtr((void*)Module1.mr());
        base.SetNativePointer(native);
        succeeded = true;
      }
      finally
      {
        if (!succeeded)
          base.Dispose(true);
      }
    }

    public vtkBiDimensionalRepresentation2D([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast use this constructor with
    /// bConst false.
    /// </summary>
    public vtkBiDimensionalRepresentation2D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    /// <summary>
    /// Forwards the disposing flag unchanged; the class keeps no managed state to release.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
        base.Dispose(true);
      else
        base.Dispose(false);
    }
  }
}
