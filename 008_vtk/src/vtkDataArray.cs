/*
 * Wraps a native array object for .NET. Each instance method takes the pointer held in m_instance
 * and passes it through Module1.wv, throws ApplicationException if that yields null, then forwards
 * its arguments to one Module1 function. Results come back in three ways: scalars are returned
 * directly, native double pointers are copied into new fixed-length managed arrays, and native
 * object pointers are wrapped in new managed objects built with bConst false. The static members
 * never read the instance pointer. Construction gets the native object from Module1.we, and both
 * branches of Dispose end in the base class's Dispose.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
/// <summary>
/// Holds no fields of its own, and every method works on the native object behind the inherited
/// m_instance. Two wrappers around one native pointer therefore see each other's changes.
/// </summary>
public class vtkDataArray : vtkAbstractArray {
  public string GetClassName() {
    unsafe {
      // The cast result is checked before use, so a pointer that this call rejects throws
      // ApplicationException instead of passing null onward. Every instance method below except
      // Dispose opens with this same guard.
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* ptr0 = Module1.wg((global::vtkObjectBase *) _native);
      IntPtr ptr1 = new IntPtr(ptr0);
      // PtrToStringAnsi reads bytes up to the first zero byte and copies them into a new managed
      // string, so the returned string does not depend on the native buffer afterwards.
      string ret = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr1);
      return ret;
    }
  }
  public vtkDataArray NewInstance() {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDataArray* ptr0 = Module1.adp(_native);
      IntPtr ptr1 = new IntPtr(ptr0);
      // The pointer returned by Module1.adp is wrapped as-is through the (IntPtr, bool)
      // constructor, which hands it straight to the base class with bConst false.
      vtkDataArray ret = new vtkDataArray(ptr1, false);
      return ret;
    }
  }
  public double GetTuple1(int i) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The index i is passed through with no range check on this side, so bounds handling is left
      // to Module1.adt.
      double ret = Module1.adt(_native, i);
      return ret;
    }
  }
  public double[] GetTuple2(int i) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double* ptr0 = Module1.adu(_native, i);
      // The native result is read as a buffer of exactly two doubles and copied into a fresh
      // array. The caller gets a snapshot: later writes to the native array do not show up in ret,
      // and edits to ret do not reach the native array.
      double[] ret = new double[2];
      unsafe {
        for (uint _i = 0; _i < 2; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  public double[] GetTuple3(int i) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double* ptr0 = Module1.adv(_native, i);
      // Same copy pattern with three elements, so the native buffer must hold at least three
      // doubles.
      double[] ret = new double[3];
      unsafe {
        for (uint _i = 0; _i < 3; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  public double[] GetTuple4(int i) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double* ptr0 = Module1.adw(_native, i);
      // Same copy pattern with four elements, so the native buffer must hold at least four
      // doubles.
      double[] ret = new double[4];
      unsafe {
        for (uint _i = 0; _i < 4; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  public double[] GetTuple9(int i) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double* ptr0 = Module1.adx(_native, i);
      // Nine values fill ret[0] through ret[8] in the order the native buffer holds them, so that
      // buffer must hold at least nine doubles.
      double[] ret = new double[9];
      unsafe {
        for (uint _i = 0; _i < 9; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  public void SetTuple1(int i, double value) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The index and value are forwarded unchanged. The SetTuple overloads differ only in how
      // many doubles they pass (1, 2, 3, 4 or 9) and in which Module1 function receives them (ady
      // through aec).
      Module1.ady(_native, i, value);
    }
  }
  public void SetTuple2(int i, double val0, double val1) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.adz(_native, i, val0, val1);
    }
  }
  public void SetTuple3(int i, double val0, double val1, double val2) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aea(_native, i, val0, val1, val2);
    }
  }
  public void SetTuple4(int i, double val0, double val1, double val2, double val3) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aeb(_native, i, val0, val1, val2, val3);
    }
  }
  public void SetTuple9(int i, double val0, double val1, double val2, double val3, double val4, double val5, double val6, double val7, double val8) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aec(_native, i, val0, val1, val2, val3, val4, val5, val6, val7, val8);
    }
  }
  public void InsertTuple1(int i, double value) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // InsertTupleN mirrors SetTupleN argument for argument but calls a different Module1
      // function (aed through aeh). When editing, the two families must not be swapped.
      Module1.aed(_native, i, value);
    }
  }
  public void InsertTuple2(int i, double val0, double val1) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aee(_native, i, val0, val1);
    }
  }
  public void InsertTuple3(int i, double val0, double val1, double val2) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aef(_native, i, val0, val1, val2);
    }
  }
  public void InsertTuple4(int i, double val0, double val1, double val2, double val3) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aeg(_native, i, val0, val1, val2, val3);
    }
  }
  public void InsertTuple9(int i, double val0, double val1, double val2, double val3, double val4, double val5, double val6, double val7, double val8) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aeh(_native, i, val0, val1, val2, val3, val4, val5, val6, val7, val8);
    }
  }
  public void InsertNextTuple1(double value) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // InsertNextTupleN takes no index, so where the value goes is decided entirely inside
      // Module1.aei and its siblings. None of these wrappers returns a position.
      Module1.aei(_native, value);
    }
  }
  public void InsertNextTuple2(double val0, double val1) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aej(_native, val0, val1);
    }
  }
  public void InsertNextTuple3(double val0, double val1, double val2) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aek(_native, val0, val1, val2);
    }
  }
  public void InsertNextTuple4(double val0, double val1, double val2, double val3) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.ael(_native, val0, val1, val2, val3);
    }
  }
  public void InsertNextTuple9(double val0, double val1, double val2, double val3, double val4, double val5, double val6, double val7, double val8) {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aem(_native, val0, val1, val2, val3, val4, val5, val6, val7, val8);
    }
  }
  public void CreateDefaultLookupTable() {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // No managed object is created or returned here, so any effect of Module1.aen must be read
      // back through other calls.
      Module1.aen(_native);
    }
  }
  public void SetLookupTable(vtkLookupTable lut) {
    // lut is dereferenced before the unsafe block, so a null argument throws
    // NullReferenceException before any native call. The argument is converted and checked ahead
    // of this instance, so a rejected lookup table throws without m_instance being touched.
    IntPtr ptr0 = lut.GetNativePointer();
    unsafe {
      global::vtkLookupTable* arg0_cast = Module1.ads((global::vtkObjectBase *) ptr0.ToPointer());
      if (arg0_cast == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.aeo(_native, arg0_cast);
    }
  }
  public double[] GetRange() {
    unsafe {
      // The instance pointer is held in arg0_cast instead of _native, but the guard is the same as
      // elsewhere.
      global::vtkDataArray* arg0_cast = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (arg0_cast == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double* ptr0 = Module1.adq(arg0_cast);
      // Both GetRange overloads copy exactly two doubles from the pointer Module1.adq returns. For
      // example, a native pair {-1.5, 4.0} becomes ret[0] = -1.5 and ret[1] = 4.0.
      double[] ret = new double[2];
      unsafe {
        for (uint _i = 0; _i < 2; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  public double[] GetRange(int comp) {
    unsafe {
      global::vtkDataArray* arg0_cast = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (arg0_cast == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // comp is forwarded unchanged to the two-argument adq overload, with no check on its value
      // here.
      double* ptr0 = Module1.adq(arg0_cast, comp);
      double[] ret = new double[2];
      unsafe {
        for (uint _i = 0; _i < 2; ++_i)
          ret[_i] = (*(ptr0 + _i));
      }
      return ret;
    }
  }
  /// <summary>
  /// Static and needs no instance: the type code goes straight to Module1.aeq. The instance
  /// overload below calls aeq with the native pointer instead of an int.
  /// </summary>
  public static double GetDataTypeMin(int type) {
    return Module1.aeq(type);
  }
  public double GetDataTypeMin() {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      // Unlike the static overload, this one requires a live native object and passes the same
      // downcast guard first.
      double ret = Module1.aeq(_native);
      return ret;
    }
  }
  /// <summary>
  /// Paired with GetDataTypeMin(int): same shape, routed to Module1.aer.
  /// </summary>
  public static double GetDataTypeMax(int type) {
    return Module1.aer(type);
  }
  public double GetDataTypeMax() {
    unsafe {
      global::vtkDataArray* _native = Module1.wv((global::vtkObjectBase *) m_instance.ToPointer());
      if (_native == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      double ret = Module1.aer(_native);
      return ret;
    }
  }
  public static vtkDataArray CreateDataArray(int dataType) {
    unsafe {
      // The factory result is wrapped through the (IntPtr, bool) constructor with bConst false,
      // the same way NewInstance wraps its result.
      global::vtkDataArray* ptr0 = Module1.aes(dataType);
      IntPtr ptr1 = new IntPtr(ptr0);
      vtkDataArray ret = new vtkDataArray(ptr1, false);
      return ret;
    }
  }
  /// <summary>
  /// Each call builds a new managed wrapper around the pointer from Module1.aet. Two calls
  /// therefore give two distinct C# objects even when the native pointers match, so compare them by
  /// GetNativePointer rather than by reference.
  /// </summary>
  public static vtkInformationInformationVectorKey PER_COMPONENT() {
    unsafe {
      global::vtkInformationInformationVectorKey* ptr0 = Module1.aet();
      IntPtr ptr1 = new IntPtr(ptr0);
      vtkInformationInformationVectorKey ret = new vtkInformationInformationVectorKey(ptr1, false);
      return ret;
    }
  }
  /// <summary>
  /// Same pattern as PER_COMPONENT, wrapping the pointer from Module1.aeu in a
  /// vtkInformationDoubleVectorKey.
  /// </summary>
  public static vtkInformationDoubleVectorKey COMPONENT_RANGE() {
    unsafe {
      global::vtkInformationDoubleVectorKey* ptr0 = Module1.aeu();
      IntPtr ptr1 = new IntPtr(ptr0);
      vtkInformationDoubleVectorKey ret = new vtkInformationDoubleVectorKey(ptr1, false);
      return ret;
    }
  }
  /// <summary>
  /// Same pattern again, using Module1.aev.
  /// </summary>
  public static vtkInformationDoubleVectorKey L2_NORM_RANGE() {
    unsafe {
      global::vtkInformationDoubleVectorKey* ptr0 = Module1.aev();
      IntPtr ptr1 = new IntPtr(ptr0);
      vtkInformationDoubleVectorKey ret = new vtkInformationDoubleVectorKey(ptr1, false);
      return ret;
    }
  }
  public vtkDataArray() : base(false) {
    // createdValue becomes true only after SetNativePointer returns. If Module1.we or
    // SetNativePointer throws, the finally block sees false and calls base.Dispose(true), and the
    // exception still propagates to the caller.
    bool createdValue = false;
    try {
      unsafe {
        IntPtr ptr0 = new IntPtr(Module1.we());
        SetNativePointer(ptr0);
      }
      createdValue = true;
    } finally {
      if (!createdValue)
        base.Dispose(true);
    }
  }
  /// <summary>
  /// Forwards the flag to the base unchanged and allocates nothing here.
  /// </summary>
  public vtkDataArray(bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Wraps an existing native pointer. NewInstance, CreateDataArray and vtkPoints.GetData all build
  /// their results through this constructor.
  /// </summary>
  public vtkDataArray(IntPtr native, bool bConst) : base(native, bConst) {
  }
  /// <summary>
  /// Has nothing to release because the class holds no managed fields, but it still runs before the
  /// base cleanup on explicit disposal.
  /// </summary>
  private void Dispose_dotnet() {
  }
  /// <summary>
  /// With disposing true, base.Dispose(true) sits in a finally, so the base cleanup runs even if
  /// Dispose_dotnet throws. With false, only the base runs and the managed hook is skipped, as in
  /// the standard dispose pattern.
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
