/*
 * Exposes a native VTK id list to C#. Every method downcasts the stored native pointer through
 * AsNativeIdList, which throws ApplicationException when the result is zero, and then forwards its
 * arguments unchanged to the matching Module1 function. No index or count checks are made on this
 * side, and return values come back as they are. Instances either create a new native list or wrap
 * a pointer handed in.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

public class vtkIdList : vtkObject {
  private static IntPtr AsNativeIdList(IntPtr ptr) {
    IntPtr native = Module1.vtkIdList_SafeDownCast(ptr);
    if (IntPtr.Zero == native)
      throw new ApplicationException("Could not downcast pointer to native class.");
    return native;
  }

  public void Initialize() {
      Module1.vtkIdList_Initialize(AsNativeIdList(m_instance));
  }

  public int Allocate(
    int sz,
    int strategy) {
      return Module1.vtkIdList_Allocate(AsNativeIdList(m_instance), sz, strategy);
  }

  public string GetClassName() {
    IntPtr retVal = Module1.vtkObjectBase_GetClassName(AsNativeIdList(m_instance));
    return Marshal.PtrToStringAnsi(retVal);
  }

  public vtkIdList NewInstance() {
    IntPtr retVal = Module1.vtkIdList_NewInstance(AsNativeIdList(m_instance));
    return new vtkIdList(retVal, false);
  }

    /// <summary>
    /// Hides the base SafeDownCast. The object is first checked as a vtkObject, throwing on zero,
    /// and the id-list downcast of that pointer is then wrapped in a new vtkIdList.
    /// </summary>
    public static new vtkIdList SafeDownCast(vtkObject o)
    {
    IntPtr oPtr = Module1.vtkObject_SafeDownCast(o.GetNativePointer());
    if (IntPtr.Zero == oPtr)
      throw new ApplicationException("Could not downcast pointer to native class.");
    IntPtr retVal = Module1.vtkIdList_SafeDownCast(oPtr);
    return new vtkIdList(retVal, false);
    }

  public int GetNumberOfIds() {
    return Module1.vtkIdList_GetNumberOfIds(AsNativeIdList(m_instance));
  }

  public int GetId(int i) {
    return Module1.vtkIdList_GetId(AsNativeIdList(m_instance), i);
  }

  public void SetNumberOfIds(int number) {
      Module1.vtkIdList_SetNumberOfIds(AsNativeIdList(m_instance), number);
  }

  public void SetId(
    int i,
    int arg1) {
      Module1.vtkIdList_SetId(AsNativeIdList(m_instance), i, arg1);
  }

  public void InsertId(
    int i,
    int arg1) {
      Module1.vtkIdList_InsertId(AsNativeIdList(m_instance), i, arg1);
  }

  /// <summary>
  /// Returns the native result unchanged, with no check or translation here.
  /// </summary>
  public int InsertNextId(int arg0) {
    return Module1.vtkIdList_InsertNextId(AsNativeIdList(m_instance), arg0);
  }

  public int InsertUniqueId(int arg0) {
    return Module1.vtkIdList_InsertUniqueId(AsNativeIdList(m_instance), arg0);
  }

  public void Reset() {
      Module1.vtkIdList_Reset(AsNativeIdList(m_instance));
  }

  public void Squeeze() {
      Module1.vtkIdList_Squeeze(AsNativeIdList(m_instance));
  }

  /// <summary>
  /// The source list is downcast too, so passing a wrapper of another class throws before any
  /// copying starts.
  /// </summary>
  public void DeepCopy(vtkIdList ids) {
      IntPtr idsPtr = AsNativeIdList(ids.GetNativePointer());
      Module1.vtkIdList_DeepCopy(AsNativeIdList(m_instance), idsPtr);
  }

  public void DeleteId(int arg0) {
      Module1.vtkIdList_DeleteId(AsNativeIdList(m_instance), arg0);
  }

  public int IsId(int arg0) {
    return Module1.vtkIdList_IsId(AsNativeIdList(m_instance), arg0);
  }

  public vtkIdList() : base(false)
  {
    // constructed guards the finally block: the base is disposed only when vtkIdList_New or
    // SetNativePointer threw, and the exception still propagates.
    bool constructed = false;
    try
    {
      IntPtr ret = Module1.vtkIdList_New();
      SetNativePointer(ret);
      constructed = true;
    }
    finally
    {
      if (!constructed)
        base.Dispose(true);
    }
  }

  /// <summary>
  /// Neither overload creates a native list; both pass their arguments directly to the base
  /// constructor.
  /// </summary>
  public vtkIdList(bool donothing) : base(donothing) { }
  public vtkIdList(IntPtr native, bool bConst) : base(native, bConst) { }

  protected override void Dispose(bool disposing)
  {
    base.Dispose(disposing);
  }
}
}
