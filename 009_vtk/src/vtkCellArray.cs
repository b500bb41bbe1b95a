/*
 * Wraps a native cell array and forwards its allocation, insertion, traversal and copy operations
 * to Module1. Every method gets the native self through Module1.zv and throws ApplicationException
 * on a zero pointer. Methods that take a wrapper argument convert that argument first, with its
 * own Module1 downcast, before they resolve self. Integer arguments go through unchanged, so
 * sizes, counts and locations are checked only by the native side. GetData, NewInstance and
 * SafeDownCast return new managed wrappers with bConst set to false. Unlike the other wrappers,
 * SafeDownCast returns null rather than throwing when the second downcast fails.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk;
  public  class vtkCellArray : vtkObject
  {
    /// <summary>
    /// The new modifier means a vtkObject-typed reference calls the base GetClassName; a zero
    /// native string gives null from PtrToStringAnsi.
    /// </summary>
    public unsafe new string  GetClassName()
    {
      global::vtkCellArray * self;
      IntPtr result;
      sbyte * ret;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.vo((global::vtkObjectBase *) self);
      result = new IntPtr(ret);
      return Marshal . PtrToStringAnsi(result);
    }
    public unsafe new vtkCellArray  NewInstance()
    {
      global::vtkCellArray * self;
      IntPtr result;
      global::vtkCellArray * ret;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Every call wraps the returned pointer in a fresh vtkCellArray with bConst false, so
      // wrappers are never reused.
      ret = Module1.abz(self);
      result = new IntPtr(ret);
      return new vtkCellArray(result, false);
    }
    public static unsafe vtkCellArray  SafeDownCast(vtkObject  o)
    {
      global::vtkObject * vtkObject_o;
      IntPtr nativePointer;
      global::vtkCellArray * ret;
      IntPtr result;
      // This takes two steps: Module1.wj must succeed or the method throws, then Module1.zv
      // decides whether the object counts as a cell array.
      nativePointer = ((vtkObjectBase) o) . GetNativePointer();
      vtkObject_o = Module1.wj
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkObject_o))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.zv((global::vtkObjectBase *) vtkObject_o);
      // A zero pointer here is an answer, not an error: the method returns null, so callers can
      // test the result against null instead of catching ApplicationException.
      if (!(0 != (nint) ret))
        return null;
      result = new IntPtr(ret);
      return new vtkCellArray(result, false);
    }
    public unsafe  int Allocate(int  sz, int  ext)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // sz and ext go to Module1.aca as given, and its int result is returned unchanged. The
      // wrapper accepts zero and negative values without complaint.
      return Module1.aca(self, sz, ext);
    }
    public unsafe  void Initialize()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.acb(self);
    }
    public unsafe  int EstimateSize(int  numCells, int  maxPtsPerCell)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The wrapper does no arithmetic of its own; numCells and maxPtsPerCell are forwarded
      // unchanged and the native int is returned as is.
      return Module1.acc(self, numCells, maxPtsPerCell);
    }
    public unsafe  void InitTraversal()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Traversal position lives in the native object, so this call affects later
      // GetTraversalLocation results for any wrapper that shares the same native pointer.
      Module1.acd(self);
    }
    public unsafe  int GetSize()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.ace(self);
    }
    public unsafe  int GetNumberOfConnectivityEntries()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.acf(self);
    }
    public unsafe  int InsertNextCell(int  npts)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // All three InsertNextCell overloads call Module1.acl; C# picks the native overload from the
      // argument type, here an int count.
      return Module1.acl(self, npts);
    }
    public unsafe  int InsertNextCell(vtkIdList  pts)
    {
      global::vtkCellArray * self;
      global::vtkIdList * vtkIdList_pts;
      IntPtr nativePointer;
      IntPtr instancePointer;
      // The argument is converted before self is resolved, so a pts that cannot be downcast throws
      // before the array is touched.
      nativePointer = ((vtkObjectBase) pts) . GetNativePointer();
      vtkIdList_pts = Module1.vf
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkIdList_pts))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // m_instance is copied into a local before the conversion; the later overloads follow the
      // same order of argument first, then self.
      instancePointer = m_instance;
      self = Module1.zv((global::vtkObjectBase *) instancePointer . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.acl(self, vtkIdList_pts);
    }
    public unsafe  int InsertNextCell(vtkCell  cell)
    {
      global::vtkCellArray * self;
      global::vtkCell * vtkCell_cell;
      IntPtr nativePointer;
      IntPtr instancePointer;
      // A zero pointer from Module1.aay throws before Module1.zv is called on this array, so a bad
      // cell never reaches Module1.acl.
      nativePointer = ((vtkObjectBase) cell) . GetNativePointer();
      vtkCell_cell = Module1.aay
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkCell_cell))
        throw new ApplicationException("Could not downcast pointer to native class.");
      instancePointer = m_instance;
      self = Module1.zv((global::vtkObjectBase *) instancePointer . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.acl(self, vtkCell_cell);
    }
    public unsafe  void InsertCellPoint(int  id)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // id is forwarded unchanged, and no check against the point count happens on the managed
      // side.
      Module1.acm(self, id);
    }
    public unsafe  void UpdateCellCount(int  npts)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Like InsertCellPoint, this forwards its int and returns nothing, so any failure shows up
      // only in native state.
      Module1.acn(self, npts);
    }
    public unsafe  int GetInsertLocation(int  npts)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.acg(self, npts);
    }
    public unsafe  int GetTraversalLocation(int  npts)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // This overload and the parameterless one below both go to Module1.ach; the argument list
      // chooses the native overload.
      return Module1.ach(self, npts);
    }
    public unsafe  int GetTraversalLocation()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.ach(self);
    }
    public unsafe  void SetTraversalLocation(int  loc)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // loc is passed through without a bounds check, so an out-of-range location is left to the
      // native code.
      Module1.aci(self, loc);
    }
    public unsafe  void ReverseCell(int  loc)
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.acp(self, loc);
    }
    public unsafe  int GetMaxCellSize()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      return Module1.acs(self);
    }
    public unsafe  void SetCells(int  ncells, vtkIdTypeArray  cells)
    {
      global::vtkCellArray * self;
      global::vtkIdTypeArray * vtkIdTypeArray_cells;
      IntPtr nativePointer;
      IntPtr instancePointer;
      // cells is converted through Module1.aby before self is resolved; a zero result throws, and
      // ncells is never used on the managed side.
      nativePointer = ((vtkObjectBase) cells) . GetNativePointer();
      vtkIdTypeArray_cells = Module1.aby
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkIdTypeArray_cells))
        throw new ApplicationException("Could not downcast pointer to native class.");
      instancePointer = m_instance;
      self = Module1.zv((global::vtkObjectBase *) instancePointer . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.act(self, ncells, vtkIdTypeArray_cells);
    }
    public unsafe  void DeepCopy(vtkCellArray  ca)
    {
      global::vtkCellArray * self;
      global::vtkCellArray * vtkCellArray_ca;
      IntPtr nativePointer;
      IntPtr instancePointer;
      nativePointer = ((vtkObjectBase) ca) . GetNativePointer();
      // The source array goes through the same Module1.zv downcast as self. Passing this array as
      // ca therefore gives the same pointer for both arguments of Module1.acu.
      vtkCellArray_ca = Module1.zv
      (
        (global::vtkObjectBase *) nativePointer . ToPointer ()
      );
      if (!(0 != (nint) vtkCellArray_ca))
        throw new ApplicationException("Could not downcast pointer to native class.");
      instancePointer = m_instance;
      self = Module1.zv((global::vtkObjectBase *) instancePointer . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.acu(self, vtkCellArray_ca);
    }
    public unsafe  vtkIdTypeArray GetData()
    {
      global::vtkCellArray * self;
      IntPtr result;
      global::vtkIdTypeArray * ret;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      ret = Module1.acj(self);
      result = new IntPtr(ret);
      // Each call returns a new vtkIdTypeArray wrapper with bConst false around the native
      // pointer, so two calls give distinct managed objects.
      return new vtkIdTypeArray(result, false);
    }
    public unsafe  void Reset()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aco(self);
    }
    public unsafe  void Squeeze()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.ack(self);
    }
    public unsafe  uint GetActualMemorySize()
    {
      global::vtkCellArray * self;
      self = Module1.zv((global::vtkObjectBase *) m_instance . ToPointer());
      if (!(0 != (nint) self))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The native result is returned as an unsigned int, so it can never be negative.
      return Module1.acv(self);
    }
    public unsafe vtkCellArray() :
      base(false)
    {
      // flag guards against a half-built object: if Module1.acr or SetNativePointer throws,
      // base.Dispose(true) releases the base part before the exception leaves the constructor.
      bool flag = false;
      try
      {
        IntPtr ptr = new IntPtr((void *) Module1.acr());
        SetNativePointer(ptr);
        flag = true;
      }
      finally
      {
        if (!flag)
          base.Dispose(true);
      }
    }
    public vtkCellArray([MarshalAs (UnmanagedType . U1)] bool donothing) : base(donothing)
    {
    }
    public vtkCellArray(IntPtr native, [MarshalAs (UnmanagedType . U1)] bool bConst) :
      base(native, bConst)
    {
    }
    /// <summary>
    /// Called only from Dispose when disposing is true, before the base cleanup.
    /// </summary>
    void ReleaseManaged()
    {
    }
    protected override void  Dispose([MarshalAs (UnmanagedType . U1)] bool disposing)
    {
      // ReleaseManaged runs first, then the finally block runs base.Dispose(true) despite the
      // return. With disposing false, only base.Dispose(false) runs.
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
