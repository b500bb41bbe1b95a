/*
 * Wraps a native XML utilities object and exposes two static routines that act on an XML data
 * element tree passed by the caller. Those routines need no instance: they take the tree's native
 * pointer, cast it to the data element type, and throw ApplicationException on zero before the
 * native call. The instance members follow the usual pattern of downcasting the stored pointer,
 * checking for zero, and wrapping any returned native pointer in a new managed object.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{

public class vtkXMLUtilities : vtkObject
{
  public string GetClassName()
  {
    unsafe
    {
      global::vtkXMLUtilities * tempTyped = Module1.vtkXMLUtilitiesDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* res = Module1.vtkObjectBase_GetClassName(
        (global::vtkObjectBase *)tempTyped );
      IntPtr pyResStr = new IntPtr( res );
      return Marshal.PtrToStringAnsi( pyResStr );
    }
  }

  public vtkXMLUtilities NewInstance()
  {
    unsafe
    {
      global::vtkXMLUtilities * tempTyped = Module1.vtkXMLUtilitiesDown(
        (global::vtkObjectBase *) m_instance.ToPointer() );
      if ((nint)(tempTyped) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkXMLUtilities * tempRet = Module1.vtkXMLUtilities_NewInstance(
        tempTyped );
      IntPtr pnvtk = new IntPtr((void *)tempRet);
      // A new wrapper is built around the returned pointer with bConst false and without a zero
      // check.
      return new vtkXMLUtilities(pnvtk, false);
    }
  }

  public new static vtkXMLUtilities SafeDownCast(vtkObject o)
  {
    unsafe
    {
      IntPtr inpo=o.GetNativePointer();
      // The argument is first cast to the general object type, and a zero there throws. The
      // class-specific cast result below is then wrapped without being checked.
      global::vtkObject * node= Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) inpo.ToPointer() );
      if ((nint)(node) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkXMLUtilities * tempRet1 = Module1.vtkXMLUtilitiesDown(
        (global::vtkObjectBase *)node);
      IntPtr pnvtk = new IntPtr((void *)tempRet1);
      return new vtkXMLUtilities(pnvtk, false);
    }
  }

  /// <summary>
  /// This method is static and works only on the tree passed in. The tree's native pointer is cast
  /// and checked before the native routine receives it, and nothing is returned to the caller.
  /// </summary>
  public static void FactorElements(vtkXMLDataElement tree)
  {
    unsafe
    {
      IntPtr intree=tree.GetNativePointer();

      global::vtkXMLDataElement * tempTypedtree = Module1.vtkXMLDataElementDown(
        (global::vtkObjectBase *) intree.ToPointer() );
      if ((nint)(tempTypedtree) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkXMLUtilities_FactorElements_17(
        (global::vtkXMLDataElement *)tempTypedtree);
    }
  }

  /// <summary>
  /// This method runs the same checks as FactorElements. A tree that fails the downcast throws
  /// before any native routine is reached.
  /// </summary>
  public static void UnFactorElements(vtkXMLDataElement tree)
  {
    unsafe
    {
      IntPtr intree=tree.GetNativePointer();

      global::vtkXMLDataElement * tempTypedtree = Module1.vtkXMLDataElementDown(
        (global::vtkObjectBase *) intree.ToPointer() );
      if ((nint)(tempTypedtree) == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkXMLUtilities_UnFactorElements_18(
        (global::vtkXMLDataElement *)tempTypedtree);
    }
  }

  public vtkXMLUtilities() : base(false)
  {
    bool success=false;

    try
    {
      unsafe
      {
        global::vtkXMLUtilities * tempRet =
          Module1.vtkXMLUtilities_Create_0();
        IntPtr pnvtk = new IntPtr((void *)tempRet);
        SetNativePointer(pnvtk);
      }

      success = true;
    }
    finally
    {
      // If native creation or SetNativePointer throws, success stays false, and the base wrapper
      // is disposed before the exception leaves.
      if(!success) base.Dispose(true);
    }
  }

  public vtkXMLUtilities(bool donothing) : base(donothing)
  {
  }

  /// <summary>
  /// This constructor wraps an existing native pointer without creating one; NewInstance and
  /// SafeDownCast call it with bConst false.
  /// </summary>
  public vtkXMLUtilities(IntPtr native, bool bConst) : base(native, bConst)
  {
  }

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
