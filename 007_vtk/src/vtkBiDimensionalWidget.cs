/*
 * Exposes a native widget whose representation is a vtkBiDimensionalRepresentation2D. It resolves
 * its own handle with Module1.my and the representation's handle with mp, the routine that class
 * uses for itself. Either lookup throws ApplicationException on a zero result, and the calls then
 * go on to other Module1 routines. Besides setting the representation, it reports an integer
 * measure-validity value and supports class-name lookup, instance creation and down-casting.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkBiDimensionalWidget : vtkAbstractWidget
  {
    public new unsafe string GetClassName()
    {
      global::vtkBiDimensionalWidget* self;
      IntPtr namePtr;
      sbyte* name;
      self = Module1.my((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      name = Module1.jt((global::vtkObjectBase*)(void*)self);
      namePtr = new IntPtr((void*)name);
      return Marshal.PtrToStringAnsi(namePtr);
    }

    /// <summary>
    /// Passes the resolved handle to mz and wraps the returned pointer in a new managed
    /// vtkBiDimensionalWidget with bConst false.
    /// </summary>
    public new unsafe vtkBiDimensionalWidget NewInstance()
    {
      global::vtkBiDimensionalWidget* self;
      IntPtr resultPtr;
      global::vtkBiDimensionalWidget* result;
      self = Module1.my((global::vtkObjectBase*)(void*)base.m_instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.mz(self);
      resultPtr = new IntPtr((void*)result);
      return new vtkBiDimensionalWidget(resultPtr, false);
    }

    /// <summary>
    /// This static method passes o's pointer through ke with a zero check, then through my, and
    /// wraps the result.
    /// </summary>
    public new static unsafe vtkBiDimensionalWidget SafeDownCast(vtkObject o)
    {
      global::vtkObject* obj;
      IntPtr resultPtr;
      global::vtkBiDimensionalWidget* result;
      obj = Module1.ke((global::vtkObjectBase*)(void*)((vtkObjectBase)o).GetNativePointer());
      if (new IntPtr((void*)obj) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      result = Module1.my((global::vtkObjectBase*)(void*)obj);
      resultPtr = new IntPtr((void*)result);
      return new vtkBiDimensionalWidget(resultPtr, false);
    }

    /// <summary>
    /// r is resolved with mp before this widget is resolved with my, so an unsuitable r throws
    /// before the widget's handle is read; na then receives both pointers.
    /// </summary>
    public unsafe void SetRepresentation(vtkBiDimensionalRepresentation2D r)
    {
      global::vtkBiDimensionalWidget* self;
      global::vtkBiDimensionalRepresentation2D* nativeRep;
      IntPtr instance;
      nativeRep = Module1.mp((global::vtkObjectBase*)(void*)((vtkObjectBase)r).GetNativePointer());
      if (new IntPtr((void*)nativeRep) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      instance = base.m_instance;
      self = Module1.my((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.na(self, nativeRep);
    }

    /// <summary>
    /// Returns the int from nc unchanged; the wrapper does no conversion to bool and no range
    /// check.
    /// </summary>
    public unsafe int IsMeasureValid()
    {
      global::vtkBiDimensionalWidget* self;
      IntPtr instance;
      instance = base.m_instance;
      self = Module1.my((global::vtkObjectBase*)(void*)instance);
      if (new IntPtr((void*)self) == IntPtr.Zero)
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.nc(self);
    }

    /// <summary>
    /// Creates the native object with nb. If that call or SetNativePointer throws, the finally
    /// block disposes the wrapper and the exception continues.
    /// </summary>
    public unsafe vtkBiDimensionalWidget()
      : base(false)
    {
      IntPtr native;
      bool succeeded = false;
      try
      {
        native = new IntPtr((void*)Module1.nb());
        base.SetNativePointer(native);
        succeeded = true;
      }
      finally
      {
        if (!succeeded)
          base.Dispose(true);
      }
    }

    public vtkBiDimensionalWidget([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    public vtkBiDimensionalWidget(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    /// <summary>
    /// Forwards the disposing flag unchanged to the base Dispose.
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
