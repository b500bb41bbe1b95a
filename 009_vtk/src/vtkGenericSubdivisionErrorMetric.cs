/*
 * Wraps the native subdivision error metric that vtkAttributesErrorMetric derives from, and
 * connects it to a generic cell and data set. Every call passes m_instance through Module1.awv and
 * throws ApplicationException on a zero pointer. SetGenericCell and SetDataSet downcast their
 * argument with Module1.asp or Module1.avk before they resolve self, then pass both pointers to
 * the native setter. GetClassName and NewInstance return a string and a new wrapper with bConst
 * false. The parameterless constructor stores the pointer from Module1.vm, and Dispose calls
 * ReleaseManaged before base cleanup.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk;
  public  class vtkGenericSubdivisionErrorMetric : vtkObject
  {
    /// <summary>
    /// Hidden with new, so a vtkObject-typed reference reaches the base version. A subclass that
    /// resolves m_instance through its own downcast reaches this version only through a
    /// vtkGenericSubdivisionErrorMetric reference.
    /// </summary>
    public unsafe new string  GetClassName()
    {
      global::vtkGenericSubdivisionErrorMetric * self;
      IntPtr result;
      sbyte * ret;
      self = Module1.awv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.vo((global::vtkObjectBase *) self);
      result = new IntPtr(ret);
      return Marshal . PtrToStringAnsi(result);
    }
    /// <summary>
    /// This method has no new modifier, unlike the other NewInstance wrappers, and it always
    /// returns a vtkGenericSubdivisionErrorMetric wrapper built with bConst false.
    /// </summary>
    public unsafe vtkGenericSubdivisionErrorMetric  NewInstance()
    {
      global::vtkGenericSubdivisionErrorMetric * self;
      IntPtr result;
      global::vtkGenericSubdivisionErrorMetric * ret;
      self = Module1.awv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.aww(self);
      result = new IntPtr(ret);
      return new vtkGenericSubdivisionErrorMetric(result, false);
    }
    public unsafe  void SetGenericCell(vtkGenericAdaptorCell  cell)
    {
      global::vtkGenericSubdivisionErrorMetric * self;
      global::vtkGenericAdaptorCell * vtkGenericAdaptorCell_cell;
      IntPtr nativePointer;
      // The cell is converted first; a zero result from Module1.asp throws before Module1.awv is
      // called on this object.
      nativePointer = ((vtkObjectBase) cell) . GetNativePointer();
      vtkGenericAdaptorCell_cell = Module1.asp
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkGenericAdaptorCell_cell))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // nativePointer is reused to hold m_instance once the argument pointer is no longer needed,
      // so only the downcast cell pointer carries into Module1.awx.
      nativePointer = m_instance;
      self = Module1.awv((global::vtkObjectBase *) nativePointer . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.awx(self, vtkGenericAdaptorCell_cell);
    }
    public unsafe  void SetDataSet(vtkGenericDataSet  ds)
    {
      global::vtkGenericSubdivisionErrorMetric * self;
      global::vtkGenericDataSet * vtkGenericDataSet_ds;
      IntPtr nativePointer;
      // Same order as SetGenericCell: the data set is downcast with Module1.avk and checked for
      // zero before self is resolved and the pair is passed to Module1.awy.
      nativePointer = ((vtkObjectBase) ds) . GetNativePointer();
      vtkGenericDataSet_ds = Module1.avk
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkGenericDataSet_ds))
        throw new ApplicationException("Could not downcast pointer to native class.");
      nativePointer = m_instance;
      self = Module1.awv((global::vtkObjectBase *) nativePointer . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.awy(self, vtkGenericDataSet_ds);
    }
    public unsafe vtkGenericSubdivisionErrorMetric() :
      base(false)
    {
      // If Module1.vm or SetNativePointer throws, flag stays false and the finally block runs
      // base.Dispose(true) so the partly built object is released.
      bool flag = false;
      try
      {
        IntPtr ptr = new IntPtr((void *) Module1.vm());
        SetNativePointer(ptr);
        flag = true;
      }
      finally
      {
        if (!flag)
          base.Dispose(true);
      }
    }
    public vtkGenericSubdivisionErrorMetric([MarshalAs (UnmanagedType . U1)] bool donothing) : base(donothing)
    {
    }
    public vtkGenericSubdivisionErrorMetric(IntPtr native, [MarshalAs (UnmanagedType . U1)] bool bConst) :
      base(native, bConst)
    {
    }
    void ReleaseManaged()
    {
    }
    protected override void  Dispose([MarshalAs (UnmanagedType . U1)] bool disposing)
    {
      // The return in try still lets the finally run base.Dispose(true), so the disposing path
      // cleans up through the base exactly once and skips base.Dispose(false).
      if (disposing)
      {
        try
        {
          ReleaseManaged();
          return;
        }
        finally
        {
          base.Dispose(true);
        }
      }
      base.Dispose(false);
    }
  }
}
