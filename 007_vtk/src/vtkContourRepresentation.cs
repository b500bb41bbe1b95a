/*
 * Exposes a native contour representation to managed code. Callers can pick its current operation,
 * attach a point placer and a line interpolator, set whether the contour is a closed loop, and
 * hand it a vtkPolyData for node data. Every method resolves this object's handle with Module1.ml
 * and throws ApplicationException on zero. Object arguments are resolved first with their own
 * routine (rv, ro, ol) and checked the same way. The four SetCurrentOperationTo methods make one
 * argument-free native call each, so the current operation is kept entirely on the native side.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkContourRepresentation : vtkWidgetRepresentation
  {
    public new unsafe string GetClassName()
    {
      global::vtkContourRepresentation* self;
      IntPtr namePtr;
      sbyte* name;
      self = Module1.ml((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      name = Module1.jt((global::vtkObjectBase*)(void*)self);
      namePtr = new IntPtr((void*)name);
      return Marshal.PtrToStringAnsi(namePtr);
    }

    /// <summary>
    /// Passes the resolved handle to rq and wraps the returned pointer in a new managed
    /// vtkContourRepresentation with bConst false.
    /// </summary>
    public new unsafe vtkContourRepresentation NewInstance()
    {
      global::vtkContourRepresentation* self;
      IntPtr resultPtr;
      global::vtkContourRepresentation* result;
      self = Module1.ml((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.rq(self);
      resultPtr = new IntPtr((void*)result);
      return new vtkContourRepresentation(resultPtr, false);
    }

    /// <summary>
    /// Like its three siblings below, this method takes no value: which operation is chosen depends
    /// only on which method is called, and here that method calls rr.
    /// </summary>
    public unsafe void SetCurrentOperationToInactive()
    {
      global::vtkContourRepresentation* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.rr(self);
    }

    public unsafe void SetCurrentOperationToTranslate()
    {
      global::vtkContourRepresentation* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.rs(self);
    }

    public unsafe void SetCurrentOperationToShift()
    {
      global::vtkContourRepresentation* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.rt(self);
    }

    public unsafe void SetCurrentOperationToScale()
    {
      global::vtkContourRepresentation* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.ru(self);
    }

    /// <summary>
    /// Resolves placer with rv, then this object with ml, each checked for zero, and passes both to
    /// rw.
    /// </summary>
    public unsafe void SetPointPlacer(vtkPointPlacer placer)
    {
      global::vtkContourRepresentation* self;
      global::vtkPointPlacer* nativePlacer;
      IntPtr instance;
      nativePlacer = Module1.rv((global::vtkObjectBase*)(void*)((vtkObjectBase)placer).GetNativePointer());
      if (new IntPtr((void*)nativePlacer) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.rw(self, nativePlacer);
    }

    /// <summary>
    /// Resolves interpolator with ro, the same routine vtkContourLineInterpolator uses for its own
    /// handle. A managed subclass such as vtkBezierContourLineInterpolator is therefore accepted
    /// whenever ro accepts its pointer.
    /// </summary>
    public unsafe void SetLineInterpolator(vtkContourLineInterpolator interpolator)
    {
      global::vtkContourRepresentation* self;
      global::vtkContourLineInterpolator* nativeInterpolator;
      IntPtr instance;
      nativeInterpolator = Module1.ro((global::vtkObjectBase*)(void*)((vtkObjectBase)interpolator).GetNativePointer());
      if (new IntPtr((void*)nativeInterpolator) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.rx(self, nativeInterpolator);
    }

    /// <summary>
    /// val is passed to ry as given; there is no range check here, so any int reaches the native
    /// side.
    /// </summary>
    public unsafe void SetClosedLoop(int val)
    {
      global::vtkContourRepresentation* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.ry(self, val);
    }

    /// <summary>
    /// Returns nothing even though its name starts with Get: the caller supplies poly, it is
    /// resolved with ol, and rz receives it with this object. Any result is seen only through poly.
    /// </summary>
    public unsafe void GetNodePolyData(vtkPolyData poly)
    {
      global::vtkContourRepresentation* self;
      global::vtkPolyData* nativePoly;
      IntPtr instance;
      nativePoly = Module1.ol((global::vtkObjectBase*)(void*)((vtkObjectBase)poly).GetNativePointer());
      if (new IntPtr((void*)nativePoly) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.ml((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.rz(self, nativePoly);
    }

    /// <summary>
    /// Creates the native object with jr and stores it through SetNativePointer. A throw before
    /// succeeded is set makes the finally block dispose the wrapper.
    /// </summary>
    public unsafe vtkContourRepresentation()
      : base(false)
    {
      IntPtr native;
      bool succeeded = false;
      try
      {
        native = new IntPtr((void*)Module1.jr());
        base.SetNativePointer(native);
        succeeded = true;
      }
      finally
      {
        if (!succeeded)
          base.Dispose(true);
      }
    }

    public vtkContourRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    public vtkContourRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    /// <summary>
    /// Has no body, so the Dispose(true) path releases nothing extra here.
    /// </summary>
    void ReleaseManaged()
    {
    }

    /// <summary>
    /// The try/finally makes sure base.Dispose(true) runs even if ReleaseManaged throws. With
    /// disposing false, only base.Dispose(false) runs.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
        try
        {
          ReleaseManaged();
        }
        finally
        {
          base.Dispose(true);
        }
      else
        base.Dispose(false);
    }
  }
}
