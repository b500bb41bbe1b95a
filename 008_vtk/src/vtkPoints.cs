/*
 * Exposes a native point set to .NET with the same wrapper pattern as the data array class. Each
 * instance method apart from disposal downcasts the pointer in m_instance through Module1.ww,
 * throws ApplicationException on null, and forwards to one Module1 function. Coordinates go in as
 * three separate doubles and come back as copied managed arrays of three (a point) or six
 * (bounds). GetPoints and SafeDownCast convert and check the native pointer of each wrapper
 * argument before the call. GetData hands back the underlying storage as a new vtkDataArray
 * wrapper.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
/// <summary>
/// Holds no fields of its own; all state is native and reached through the inherited m_instance.
/// </summary>
public class vtkPoints : vtkObject {
  public string GetClassName() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The checked vtkPoints pointer is widened back to the base-class pointer for Module1.wg,
      // and the resulting ANSI string is copied into a managed string.
      sbyte* ptr0 = Module1.wg((global::vtkObjectBase *) _native);
      IntPtr ptr1 = new IntPtr(ptr0);
      string ret = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr1);
      return ret;
    }
  }
  public vtkPoints NewInstance() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkPoints* ptr0 = Module1.bey(_native);
      IntPtr ptr1 = new IntPtr(ptr0);
      // Wrapped with bConst false, as is every pointer this class returns as an object.
      vtkPoints ret = new vtkPoints(ptr1, false);
      return ret;
    }
  }
  public static vtkPoints SafeDownCast(vtkObject o) {
    // Static, so it never reads m_instance. A null o throws NullReferenceException at
    // GetNativePointer, and a pointer that fails the first cast throws ApplicationException.
    IntPtr ptr0 = o.GetNativePointer();
    unsafe {
      global::vtkObject* arg0_cast = Module1.xc((global::vtkObjectBase *) ptr0.ToPointer());
      if (arg0_cast == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The second cast result is wrapped in a new vtkPoints. The returned object is therefore a
      // fresh managed wrapper, distinct from o even when both hold the same native pointer.
      global::vtkPoints* ptr1 = Module1.ww((global::vtkObjectBase *) arg0_cast);
      IntPtr ptr2 = new IntPtr(ptr1);
      vtkPoints ret = new vtkPoints(ptr2, false);
      return ret;
    }
  }
  public vtkDataArray GetData() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The pointer from Module1.bez is wrapped as a vtkDataArray, which makes the tuple and range
      // methods of that class available on it. Each call creates a new wrapper.
      global::vtkDataArray* ptr0 = Module1.bez(_native);
      IntPtr ptr1 = new IntPtr(ptr0);
      vtkDataArray ret = new vtkDataArray(ptr1, false);
      return ret;
    }
  }
  public void SetDataTypeToBit() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The SetDataTypeTo methods differ only in the Module1 function they call, bfa through bfk,
      // one per method in declaration order. None of them takes arguments or returns a value.
      Module1.bfa(_native);
    }
  }
  public void SetDataTypeToChar() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfb(_native);
    }
  }
  public void SetDataTypeToUnsignedChar() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfc(_native);
    }
  }
  public void SetDataTypeToShort() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfd(_native);
    }
  }
  public void SetDataTypeToUnsignedShort() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfe(_native);
    }
  }
  public void SetDataTypeToInt() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bff(_native);
    }
  }
  public void SetDataTypeToUnsignedInt() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfg(_native);
    }
  }
  public void SetDataTypeToLong() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfh(_native);
    }
  }
  public void SetDataTypeToUnsignedLong() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfi(_native);
    }
  }
  public void SetDataTypeToFloat() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfj(_native);
    }
  }
  public void SetDataTypeToDouble() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfk(_native);
    }
  }
  public IntPtr GetVoidPointer(int id) {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The raw address is returned as an IntPtr with no copy and no check on id. An IntPtr
      // carries no element type, so the caller must know what the storage holds.
      void* ptr0 = Module1.bfl(_native, id);
      IntPtr ret = new IntPtr(ptr0);
      return ret;
    }
  }
  public uint GetActualMemorySize() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Returned as a uint exactly as Module1.bft gives it, with no conversion on this side.
      uint ret = Module1.bft(_native);
      return ret;
    }
  }
  public int GetNumberOfPoints() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      int ret = Module1.bfm(_native);
      return ret;
    }
  }
  public double[] GetPoint(int id) {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double* ptr0 = Module1.bfn(_native, id);
      // Three doubles are copied from the pointer Module1.bfn returns, so the array is a snapshot.
      // A later SetPoint on the same id does not change an array already returned.
      double[] ret = new double[3];
      unsafe {
        for (uint _i = 0; _i < 3; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  public void SetPoint(int id, double x, double y, double z) {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // id, x, y and z are forwarded in that order with no range check here. SetPoint calls bfo
      // while InsertPoint below calls bfp, so the two are not interchangeable.
      Module1.bfo(_native, id, x, y, z);
    }
  }
  public void InsertPoint(int id, double x, double y, double z) {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfp(_native, id, x, y, z);
    }
  }
  public int InsertNextPoint(double x, double y, double z) {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The int produced by Module1.bfq is handed back unchanged. The managed side keeps no count
      // of its own, so GetNumberOfPoints is the way to ask for the total.
      int ret = Module1.bfq(_native, x, y, z);
      return ret;
    }
  }
  public void SetNumberOfPoints(int number) {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // number is forwarded unchanged, with no check for negative values on this side.
      Module1.bfr(_native, number);
    }
  }
  public void GetPoints(vtkIdList ptId, vtkPoints fp) {
    // Arguments are converted in the order ptId, fp, then this instance, each with its own null
    // check. The first rejected one throws before Module1.bfu runs, and a null ptId or fp throws
    // NullReferenceException at GetNativePointer.
    IntPtr ptr0 = ptId.GetNativePointer();
    unsafe {
      global::vtkIdList* arg0_cast = Module1.vy((global::vtkObjectBase *) ptr0.ToPointer());
      if (arg0_cast == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr1 = fp.GetNativePointer();
      global::vtkPoints* arg1_cast = Module1.ww((global::vtkObjectBase *) ptr1.ToPointer());
      if (arg1_cast == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.bfu(_native, arg0_cast, arg1_cast);
    }
  }
  public double[] GetBounds() {
    unsafe {
      global::vtkPoints* _native = Module1.ww((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double* ptr0 = Module1.bfv(_native);
      // Six doubles are copied in buffer order. For example, a native {0, 1, -2, 2, 5, 5} becomes
      // ret[0] through ret[5] with the same values.
      double[] ret = new double[6];
      unsafe {
        for (uint _i = 0; _i < 6; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  public vtkPoints() : base(false) {
    // Same guarded construction as vtkDataArray: Module1.bfs supplies the native pointer. If it or
    // SetNativePointer throws, the finally block runs base.Dispose(true) before the exception
    // leaves the constructor.
    bool createdValue = false;
    try {
      unsafe {
        IntPtr ptr0 = new IntPtr(Module1.bfs());
        SetNativePointer(ptr0);
      }
      createdValue = true;
    } finally {
      if (!createdValue)
        base.Dispose(true);
    }
  }
  public vtkPoints(bool donothing) : base(donothing) {
  }
  /// <summary>
  /// NewInstance, SafeDownCast and GetData-style wrapping of existing pointers go through here, and
  /// no allocation happens.
  /// </summary>
  public vtkPoints(IntPtr native, bool bConst) : base(native, bConst) {
  }
  private void Dispose_dotnet() {
  }
  /// <summary>
  /// Same order as vtkDataArray.Dispose: the empty Dispose_dotnet hook runs first, then
  /// base.Dispose(true) in a finally. The false branch calls only the base.
  /// </summary>
  protected override void Dispose(bool disposing) {
    if (disposing) {
      try {
        Dispose_dotnet();
      } finally {
        base.Dispose(true);
      }
    } else
      base.Dispose(false);
  }
}
}
