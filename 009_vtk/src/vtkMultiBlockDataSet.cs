namespace vtk {
using System;
using System.Runtime.InteropServices;
using SY = System;
using SYC = System.Collections;
using SYG = System.Collections.Generic;
using SYL = System.Linq;
using SYT = System.Text;
/// <summary> vtkMultiBlockDataSet - Composite dataset that organizes datasets into blocks
/// 
/// <para>
///  vtkMultiBlockDataSet is a concrete implementation of vtkCompositeDataSet
///  that stores data in blocks. Although it is possible to use the
///  vtkCompositeDataSet API to iterate over the blocks in the dataset, it is
///  recommended that vtkMultiBlockDataSet API.
/// </para>
/// </summary>
public class vtkMultiBlockDataSet : vtkCompositeDataSet
{
  /// <summary>
  /// All members first downcast the held pointer to vtkMultiBlockDataSet and throw
  /// ApplicationException if the result is null.
  /// </summary>
  public string GetClassName() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiBlockDataSet_GetClassName_01(arg0);
    return Marshal.PtrToStringAnsi(__ret);
  }

  new public vtkMultiBlockDataSet NewInstance() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiBlockDataSet_NewInstance_01(arg0);
    // Wrapped with bConst false, the same as the other wrappers made in this file.
    return new vtkMultiBlockDataSet(__ret, false);
  }

  public static new vtkMultiBlockDataSet SafeDownCast (vtkObject o) {
    IntPtr input0 = o.GetNativePointer();
    // The object must pass the general vtkObject cast before the block-dataset cast is tried.
    IntPtr arg0 = Native.vtkObject_SafeDownCast_01(input0);
    if(arg0 == IntPtr.Zero){ 
       throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    IntPtr __ret = Native.vtkMultiBlockDataSet_SafeDownCast_01(arg0);
    return new vtkMultiBlockDataSet(__ret, false);
  }

  /// <summary>
  /// Set the number of blocks. This will cause allocation if the new number of
  /// blocks is greater that the current size. If the new number of blocks
  /// is less that the current number of blocks, then the data set will be
  /// squeezed to free extra memory.
  /// </summary>
  public void SetNumberOfBlocks(uint numBlocks) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // Block numbers are unsigned, so a negative count cannot be passed; a count of zero is handed
    // to the native call unchanged.
    Native.vtkMultiBlockDataSet_SetNumberOfBlocks_01(arg0,
      numBlocks);
  }

  public uint GetNumberOfBlocks() {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The native count is returned as uint, matching the unsigned block numbers taken by GetBlock
    // and SetBlock.
    uint __ret = (uint)
        (Native.vtkMultiBlockDataSet_GetNumberOfBlocks_01(arg0));
    return __ret;
  }

  public vtkDataObject GetBlock(uint blockno) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // blockno is not range-checked here; whatever pointer the native call returns is wrapped as it
    // is, including a null one.
    IntPtr __ret = Native.vtkMultiBlockDataSet_GetBlock_01(arg0,
          blockno);
    return new vtkDataObject(__ret, false);
  }

  public void SetBlock(uint blockno, vtkDataObject block) {
    IntPtr pThis = m_instance;
    // The block's pointer is read before any check, so a null block throws NullReferenceException
    // rather than ApplicationException.
    IntPtr input1 = block.GetNativePointer();
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The block must downcast to vtkDataObject, or the call throws before anything is stored.
    IntPtr arg1 = Native.vtkDataObject_SafeDownCast_01(input1);
    if(arg1 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    Native.vtkMultiBlockDataSet_SetBlock_01(arg0,
      blockno, arg1);
  }

  /// <summary>
  /// Remove an entire block (make the array one block shorter). If this block
  /// is not the last block, this can take a long time.
  /// </summary>
  public void RemoveBlock(uint blockno) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The block index is handed straight to the native call; block numbers after it are shifted
    // down by one.
    Native.vtkMultiBlockDataSet_RemoveBlock_01(arg0,
      blockno);
  }

  public int HasMetaData(uint blockno) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // The native result is returned as an int flag, not a bool; nonzero means metadata is present.
    int __ret = (int)
        (Native.vtkMultiBlockDataSet_HasMetaData_01(arg0,
          blockno));
    return __ret;
  }

  /// <summary>
  /// Access to meta-data associated with any block. Note that this will create
  /// a vtkInformation object is none is already present.
  /// </summary>
  public vtkInformation GetMetaData(uint blockno) {
    IntPtr pThis = m_instance;
    IntPtr arg0 = Native.vtkMultiBlockDataSet_SafeDownCast_01(pThis);
    if(arg0 == IntPtr.Zero){ 
      throw new System.ApplicationException("Could not downcast pointer to native class."); 
    }
    // Calling this can create metadata, so HasMetaData should be checked first when only a test is
    // needed.
    IntPtr __ret = Native.vtkMultiBlockDataSet_GetMetaData_01(arg0,
          blockno);
    return new vtkInformation(__ret, false);
  }

  public vtkMultiBlockDataSet():base(false) {
    bool created = false;
    try {
       // If creation or attach throws, the finally block disposes the wrapper so the native object
       // is not leaked.
       IntPtr __ret = Native.vtkMultiBlockDataSet_vtkMultiBlockDataSet_01();
       SetNativePointer(__ret);
       created = true;
    } finally {
      if (!created)
        base.Dispose(true);
    }
  }
  public vtkMultiBlockDataSet([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing) {}

  public vtkMultiBlockDataSet(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst) {}

  private void Test() {
  }

  protected override void Dispose([MarshalAs(UnmanagedType.U1)]bool disposing) {
    if (disposing) {
       // Test runs inside try, so base disposal runs in finally even if Test throws.
       try { Test(); } finally { base.Dispose(disposing); }
    } else
       base.Dispose(disposing);
  }
 // end of public class vtkMultiBlockDataSet 
 }
} // end of namespace vtk
