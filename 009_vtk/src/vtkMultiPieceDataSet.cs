namespace vtk {
using System;
using System.Runtime.InteropServices;
using SY = System;
using SYC = System.Collections;
using SYG = System.Collections.Generic;
using SYL = System.Linq;
using SYT = System.Text;
/// <summary> vtkMultiPieceDataSet - composite that stores a collection of
///  vtkDataSets
/// 
/// <para>
///  vtkMultiPieceDataSet is vtkCompositeDataSet subclass that stores a dataset
///  with multiple pieces.
/// </para>
/// </summary>
public class vtkMultiPieceDataSet : vtkCompositeDataSet
{
  /// <summary>
  /// Every member downcasts the held pointer to vtkMultiPieceDataSet first and throws
  /// ApplicationException if the result is null.
  /// </summary>
  public string GetClassName() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiPieceDataSet_GetClassName_01(arg0);
    return Marshal.PtrToStringAnsi(__ret);
  }

  new public vtkMultiPieceDataSet NewInstance() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiPieceDataSet_NewInstance_01(arg0);
    // The new instance is wrapped with bConst false.
    return new vtkMultiPieceDataSet(__ret, false);
  }

  public static new vtkMultiPieceDataSet SafeDownCast (vtkObject o) {
    IntPtr input0 = o.GetNativePointer();
    // The cast to vtkObject must succeed before the class-specific cast is tried.
    IntPtr arg0 = Native.vtkObject_SafeDownCast_01(input0);
    if(arg0 == IntPtr.Zero){ 
       throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiPieceDataSet_SafeDownCast_01(arg0);
    return new vtkMultiPieceDataSet(__ret, false);
  }

  /// <summary>
  /// Set the number of pieces. This will cause allocation if the new number of
  /// pieces is greater that the current size. If the new number of pieces
  /// is less that the current number of pieces, then the data set will be
  /// squeezed to free extra memory.
  /// </summary>
  public void SetNumberOfPieces(uint numpieces) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // Piece numbers are unsigned; the count is passed to native code unchecked.
    Native.vtkMultiPieceDataSet_SetNumberOfPieces_01(arg0,
      numpieces);
  }

  public uint GetNumberOfPieces() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The piece count is returned as uint to match the unsigned piece indices.
    uint __ret = (uint)
        (Native.vtkMultiPieceDataSet_GetNumberOfPieces_01(arg0));
    return __ret;
  }

  /// <summary>
  /// Return any piece by number.  The numbering is 0 based.  Returns NULL
  /// if piece number is out of range.
  /// To be able to make this method work with template dispatch, we return
  /// this subtype.
  /// This bypasses a bug in the HP's aCC compiler.
  /// </summary>
  public vtkDataSet GetPiece(uint pieceno) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // An out-of-range index is not caught here; the returned pointer is wrapped as vtkDataSet
    // unchecked.
    IntPtr __ret = Native.vtkMultiPieceDataSet_GetPiece_01(arg0,
          pieceno);
    return new vtkDataSet(__ret, false);
  }

  /// <summary>
  /// Gives the piece typed as vtkDataObject, for pieces that may not be data sets.
  /// </summary>
  public vtkDataObject GetPieceAsDataObject(uint pieceno) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiPieceDataSet_GetPieceAsDataObject_01(arg0,
          pieceno);
    return new vtkDataObject(__ret, false);
  }

  public void SetPiece(uint pieceno, vtkDataObject piece) {
    IntPtr pThis = m_instance;
    // The piece's pointer is read before any check, so a null piece throws NullReferenceException.
    IntPtr input1 = piece.GetNativePointer();
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The piece must downcast to vtkDataObject, or nothing is stored and ApplicationException is
    // thrown.
    IntPtr arg1 = Native.vtkDataObject_SafeDownCast_01(input1);
    if(arg1 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    Native.vtkMultiPieceDataSet_SetPiece_01(arg0,
      pieceno, arg1);
  }

  public int HasMetaData(uint piece) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // Returns an int flag; nonzero means metadata exists, and the call itself creates none.
    int __ret = (int)
        (Native.vtkMultiPieceDataSet_HasMetaData_01(arg0,
          piece));
    return __ret;
  }

  /// <summary>
  /// Access to meta-data associated with any block. Note that this will create
  /// a vtkInformation object is none is already present.
  /// </summary>
  public vtkInformation GetMetaData(uint pieceno) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiPieceDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // Calling this can create metadata for the piece; use HasMetaData to test without creating it.
    IntPtr __ret = Native.vtkMultiPieceDataSet_GetMetaData_01(arg0,
          pieceno);
    return new vtkInformation(__ret, false);
  }

  /// <summary>
  /// The base gets false so it allocates nothing; the native object is created and attached here.
  /// </summary>
  public vtkMultiPieceDataSet():base(false) {
    bool created = false;
    try {
       IntPtr __ret = Native.vtkMultiPieceDataSet_vtkMultiPieceDataSet_01();
       SetNativePointer(__ret);
       created = true;
    } finally {
      // Runs only when construction threw, freeing the wrapper so no native object is leaked.
      if (!created)
        base.Dispose(true);
    }
  }
  public vtkMultiPieceDataSet([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing) {}

  public vtkMultiPieceDataSet(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst) {}

  /// <summary>
  /// The empty try with base disposal in finally keeps the release from being interrupted.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
    if (disposing) {
       try {} finally { base.Dispose(disposing); }
    } else
       base.Dispose(disposing);
  }
 // end of public class vtkMultiPieceDataSet 
 }
} // end of namespace vtk
