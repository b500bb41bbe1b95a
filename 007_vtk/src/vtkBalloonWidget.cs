/*
 * Exposes a native balloon widget to managed code, deriving from vtkHoverWidget so the native
 * handle in the inherited m_instance is shared with the base wrappers. Each instance method passes
 * m_instance through Module1.lz and throws ApplicationException when that yields a zero pointer.
 * It then resolves its managed arguments to native pointers the same way and forwards everything
 * to a Module1 routine. Strings cross as ANSI: outgoing text is copied into a temporary unmanaged
 * buffer for one call, and incoming text is copied into a new managed string. Native objects that
 * come back are wrapped in fresh managed instances through the pointer constructor.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  /// <summary>
  /// The class declares no fields, so all of its state lives in the native object reached through
  /// the inherited m_instance handle.
  /// </summary>
  public class vtkBalloonWidget : vtkHoverWidget
  {
    /// <summary>
    /// Resolves the handle with lz, passes it to jt and copies the returned name into a managed
    /// string. The method is declared new, so a call through a base-typed reference runs the base
    /// version instead.
    /// </summary>
    public new unsafe string GetClassName()
    {
      global::vtkBalloonWidget* self;
      IntPtr namePtr;
      sbyte* name;
      // The zero check comes before any further native call, so a handle that lz rejects throws
      // instead of being passed on to jt.
      self = Module1.lz((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      name = Module1.jt((global::vtkObjectBase*)(void*)self);
      namePtr = new IntPtr((void*)name);
      // PtrToStringAnsi copies the bytes up to the first zero byte, so the returned string no
      // longer depends on the native buffer. A zero pointer yields null.
      return Marshal.PtrToStringAnsi(namePtr);
    }

    /// <summary>
    /// Passes the resolved handle to ma and wraps the pointer it returns in a new managed
    /// vtkBalloonWidget with bConst false.
    /// </summary>
    public new unsafe vtkBalloonWidget NewInstance()
    {
      global::vtkBalloonWidget* self;
      IntPtr resultPtr;
      global::vtkBalloonWidget* result;
      self = Module1.lz((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.ma(self);
      resultPtr = new IntPtr((void*)result);
      return new vtkBalloonWidget(resultPtr, false);
    }

    /// <summary>
    /// This static method only reads o: its native pointer goes through ke, is checked for zero,
    /// then goes through lz, and the lz result is wrapped in a new managed object.
    /// </summary>
    public new static unsafe vtkBalloonWidget SafeDownCast(vtkObject o)
    {
      global::vtkObject* obj;
      IntPtr resultPtr;
      global::vtkBalloonWidget* result;
      obj = Module1.ke((global::vtkObjectBase*)(void*)((vtkObjectBase)o).GetNativePointer());
      if (new IntPtr((void*)obj) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.lz((global::vtkObjectBase*)(void*)obj);
      resultPtr = new IntPtr((void*)result);
      return new vtkBalloonWidget(resultPtr, false);
    }

    /// <summary>
    /// Resolves r with ll before resolving this widget with lz, so an unsuitable r throws before
    /// the widget's handle is touched; mb then receives both pointers.
    /// </summary>
    public unsafe void SetRepresentation(vtkBalloonRepresentation r)
    {
      global::vtkBalloonWidget* self;
      global::vtkBalloonRepresentation* nativeRep;
      IntPtr instance;
      nativeRep = Module1.ll((global::vtkObjectBase*)(void*)((vtkObjectBase)r).GetNativePointer());
      if (new IntPtr((void*)nativeRep) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.lz((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.mb(self, nativeRep);
    }

    /// <summary>
    /// Attaches str to prop on the native widget through the three-argument mc overload. The text
    /// is held in a temporary ANSI buffer that exists only around that call.
    /// </summary>
    public unsafe void AddBalloon(vtkProp prop, string str)
    {
      global::vtkBalloonWidget* self;
      sbyte* text;
      global::vtkProp* nativeProp;
      IntPtr freePtr;
      IntPtr instance;
      IntPtr textHandle;
      nativeProp = Module1.ka((global::vtkObjectBase*)(void*)((vtkObjectBase)prop).GetNativePointer());
      if (new IntPtr((void*)nativeProp) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // StringToHGlobalAnsi allocates unmanaged memory holding a zero-terminated ANSI copy of str,
      // so characters outside the system ANSI code page may not reach the native side unchanged.
      textHandle = Marshal.StringToHGlobalAnsi(str);
      text = (sbyte*)(void*)textHandle;
      instance = base.m_instance;
      self = Module1.lz((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The buffer is released only after mc returns, so it stays valid for the whole native call.
      Module1.mc(self, nativeProp, text);
      freePtr = new IntPtr((void*)text);
      // FreeHGlobal pairs with StringToHGlobalAnsi above; without it every call would leak the
      // buffer.
      Marshal.FreeHGlobal(freePtr);
    }

    /// <summary>
    /// Works like the two-argument overload but also resolves img with lx, checking it for zero,
    /// and uses the four-argument mc overload so an image is passed along with the text.
    /// </summary>
    public unsafe void AddBalloon(vtkProp prop, string str, vtkImageData img)
    {
      global::vtkBalloonWidget* self;
      global::vtkImageData* nativeImage;
      sbyte* text;
      global::vtkProp* nativeProp;
      IntPtr freePtr;
      IntPtr instance;
      IntPtr imagePtr;
      IntPtr textHandle;
      nativeProp = Module1.ka((global::vtkObjectBase*)(void*)((vtkObjectBase)prop).GetNativePointer());
      if (new IntPtr((void*)nativeProp) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      textHandle = Marshal.StringToHGlobalAnsi(str);
      text = (sbyte*)(void*)textHandle;
      imagePtr = ((vtkObjectBase)img).GetNativePointer();
      nativeImage = Module1.lx((global::vtkObjectBase*)(void*)imagePtr);
      if (new IntPtr((void*)nativeImage) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.lz((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.mc(self, nativeProp, text, nativeImage);
      freePtr = new IntPtr((void*)text);
      Marshal.FreeHGlobal(freePtr);
    }

    /// <summary>
    /// Resolves prop with ka and this widget with lz, each checked for zero, and passes both to mf;
    /// no managed state changes.
    /// </summary>
    public unsafe void RemoveBalloon(vtkProp prop)
    {
      global::vtkBalloonWidget* self;
      global::vtkProp* nativeProp;
      IntPtr instance;
      nativeProp = Module1.ka((global::vtkObjectBase*)(void*)((vtkObjectBase)prop).GetNativePointer());
      if (new IntPtr((void*)nativeProp) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.lz((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.mf(self, nativeProp);
    }

    /// <summary>
    /// Copies the char pointer that mg returns for prop into a managed string; a zero pointer comes
    /// back as null.
    /// </summary>
    public unsafe string GetBalloonString(vtkProp prop)
    {
      global::vtkBalloonWidget* self;
      global::vtkProp* nativeProp;
      IntPtr resultPtr;
      sbyte* result;
      IntPtr instance;
      nativeProp = Module1.ka((global::vtkObjectBase*)(void*)((vtkObjectBase)prop).GetNativePointer());
      if (new IntPtr((void*)nativeProp) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.lz((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.mg(self, nativeProp);
      resultPtr = new IntPtr((void*)result);
      return Marshal.PtrToStringAnsi(resultPtr);
    }

    /// <summary>
    /// Wraps the pointer that mh returns in a new vtkImageData with bConst false. Each call builds
    /// a fresh wrapper, so two calls give distinct managed objects even when the native pointer is
    /// the same.
    /// </summary>
    public unsafe vtkImageData GetBalloonImage(vtkProp prop)
    {
      global::vtkBalloonWidget* self;
      global::vtkProp* nativeProp;
      IntPtr resultPtr;
      global::vtkImageData* result;
      IntPtr instance;
      nativeProp = Module1.ka((global::vtkObjectBase*)(void*)((vtkObjectBase)prop).GetNativePointer());
      if (new IntPtr((void*)nativeProp) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.lz((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.mh(self, nativeProp);
      resultPtr = new IntPtr((void*)result);
      return new vtkImageData(resultPtr, false);
    }

    /// <summary>
    /// Resolves picker with md and this widget with lz, each checked for zero, and hands both to
    /// mi.
    /// </summary>
    public unsafe void SetPicker(vtkAbstractPropPicker picker)
    {
      global::vtkBalloonWidget* self;
      global::vtkAbstractPropPicker* nativePicker;
      IntPtr instance;
      nativePicker = Module1.md((global::vtkObjectBase*)(void*)((vtkObjectBase)picker).GetNativePointer());
      if (new IntPtr((void*)nativePicker) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.lz((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.mi(self, nativePicker);
    }

    /// <summary>
    /// base(false) builds the wrapper without a native object; the body then creates one with me
    /// and stores it through SetNativePointer.
    /// </summary>
    public unsafe vtkBalloonWidget()
      : base(false)
    {
      IntPtr native;
      // succeeded becomes true only after SetNativePointer returns. If me or SetNativePointer
      // throws, the finally block disposes the half-built wrapper, and the exception still
      // propagates.
      bool succeeded = false;
      try
      {
        native = new IntPtr((void*)Module1.me());
        base.SetNativePointer(native);
        succeeded = true;
      }
      finally
      {
        if (!succeeded)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Passes donothing unchanged to the base constructor; no native object is created here.
    /// </summary>
    public vtkBalloonWidget([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast build their results through
    /// this constructor with bConst false.
    /// </summary>
    public vtkBalloonWidget(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    /// <summary>
    /// Forwards the disposing flag unchanged to vtkHoverWidget.Dispose, since this class has no
    /// managed resources of its own to release.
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
