/*
 * Wraps a native table algorithm whose input is set through SetQuery, alongside the class-name,
 * new-instance and cast members. Each method converts managed handles into typed native pointers
 * through Module1 downcast helpers and stops with ApplicationException when one comes back as
 * zero. Only after every pointer passes is the native function called. The default constructor
 * creates the native object and hands its pointer to the base class, while the other two
 * constructors just pass their arguments on.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

public class vtkRowQueryToTable : vtkTableAlgorithm
{
  public string GetClassName()
  {
    unsafe
    {
      global::vtkRowQueryToTable * tempTyped = Module1.vtkRowQueryToTableDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* res = Module1.vtkObjectBase_GetClassName(
        (global::vtkObjectBase *)tempTyped );
      IntPtr pyResStr = new IntPtr( res );
      // PtrToStringAnsi copies the native characters into a new managed string and returns null if
      // res is zero.
      return Marshal.PtrToStringAnsi( pyResStr );
    }
  }

  public vtkRowQueryToTable NewInstance()
  {
    unsafe
    {
      global::vtkRowQueryToTable * tempTyped = Module1.vtkRowQueryToTableDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkRowQueryToTable * tempRet = Module1.vtkRowQueryToTable_NewInstance(
        tempTyped );
      IntPtr pnvtk = new IntPtr((void *)tempRet);
      return new vtkRowQueryToTable(pnvtk, false);
    }
  }

  public new static vtkRowQueryToTable SafeDownCast(vtkObject o)
  {
    unsafe
    {
      IntPtr inpo=o.GetNativePointer();
      global::vtkObject * node= Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) inpo.ToPointer() );
      if ((nint)(node) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkRowQueryToTable * tempRet1 = Module1.vtkRowQueryToTableDown(
        (global::vtkObjectBase *)node);
      IntPtr pnvtk = new IntPtr((void *)tempRet1);
      // As in NewInstance, the wrapper is built with bConst false, and the class-specific cast
      // result is used as is.
      return new vtkRowQueryToTable(pnvtk, false);
    }
  }

  public void SetQuery(vtkRowQuery query)
  {
    unsafe
    {
      // The query argument is converted and checked first, so a query of the wrong native class
      // throws before this instance's pointer is examined and before anything is set.
      IntPtr inquery=query.GetNativePointer();

      global::vtkRowQuery * tempTypedquery = Module1.vtkRowQueryDown(
        (global::vtkObjectBase *) inquery.ToPointer() );
      if ((nint)(tempTypedquery) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // This reads m_instance directly, where the argument path above goes through
      // GetNativePointer.
      IntPtr inpo=m_instance;
      global::vtkRowQueryToTable * tempTypedvtkRowQueryToTable;
      tempTypedvtkRowQueryToTable = Module1.vtkRowQueryToTableDown(
        (global::vtkObjectBase *) inpo.ToPointer() );
      if ((nint)(tempTypedvtkRowQueryToTable) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // This is reached only when both downcasts succeeded, and the two typed pointers are passed
      // in the order instance, then query.
      Module1.vtkRowQueryToTable_SetQuery_02(
        (global::vtkRowQueryToTable *)tempTypedvtkRowQueryToTable, (global::vtkRowQuery *)tempTypedquery);
    }
  }

  public vtkRowQueryToTable() : base(false)
  {
    bool success=false;

    try
    {
      unsafe
      {
        global::vtkRowQueryToTable * tempRet =
          Module1.vtkRowQueryToTable_Create_0();
        IntPtr pnvtk = new IntPtr((void *)tempRet);
        SetNativePointer(pnvtk);
      }

      success = true;
    }
    finally
    {
      // A failure inside the unsafe block leaves success false, so the base wrapper is disposed
      // before the exception propagates.
      if(!success) base.Dispose(true);
    }
  }

  public vtkRowQueryToTable(bool donothing) : base(donothing)
  {
  }

  public vtkRowQueryToTable(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

  /// <summary>
  /// Both branches only forward the flag to the base class; this class declares no fields of its
  /// own to release.
  /// </summary>
  protected override void Dispose(bool b)
  {
    if (b)
    {
      try {  }
      finally { base.Dispose(true); }
    }
    else
    {
      base.Dispose(false);
    }
  }
}

}
