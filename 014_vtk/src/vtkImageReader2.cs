/*
 * Wraps a native image reader object for managed code. Every instance method checks m_instance
 * with the class's native downcast, throws ApplicationException on IntPtr.Zero, and then forwards
 * to a Cdecl export of vtkIODotNet. Numeric results are returned unchanged. Text results are
 * copied with Marshal.PtrToStringAnsi, which maps a zero pointer to null. The static SafeDownCast
 * first checks a pointer against the generic vtkObject cast and then wraps the class-specific cast
 * result.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkImageReader2 : vtkImageAlgorithm {

  /// <summary>
  /// Used only by the static SafeDownCast, as a first check that the argument is a native object.
  /// </summary>
  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkObject_SafeDownCast(System.IntPtr o);

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkImageReader2_GetClassName_01(System.IntPtr pVtk);

  public unsafe string GetClassName ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkImageReader2_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkImageReader2_GetClassName_01(pThis);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkImageReader2_NewInstance_02(System.IntPtr pThis);

  public unsafe vtkImageReader2 NewInstance ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkImageReader2_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkImageReader2_NewInstance_02(pThis);
      return new vtkImageReader2(ret, false);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkImageReader2_SafeDownCast_03(IntPtr o);

  /// <summary>
  /// A null o throws NullReferenceException at GetNativePointer. A pointer that fails the generic
  /// cast throws ApplicationException. Otherwise the class-specific result is wrapped with bConst
  /// false.
  /// </summary>
  public static unsafe vtkImageReader2 SafeDownCast (vtkObject o)
  {
    IntPtr pObj = o.GetNativePointer();
    IntPtr pObjTmp = _DN_vtkObject_SafeDownCast(pObj);
    if ( pObjTmp == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = _DN_vtkImageReader2_SafeDownCast_03(pObj);
    return new vtkImageReader2(ret, false);
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern int _DN_vtkImageReader2_GetFileDimensionality_04(System.IntPtr pThis);

  /// <summary>
  /// Returns the native int as is, with no caching on the managed side.
  /// </summary>
  public unsafe int GetFileDimensionality ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkImageReader2_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      return _DN_vtkImageReader2_GetFileDimensionality_04(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern uint _DN_vtkImageReader2_GetHeaderSize_05(System.IntPtr pThis, uint slice);

  /// <summary>
  /// Both slice and the result are unsigned 32-bit values, so a negative int needs an explicit cast
  /// before it can be passed. Such a cast wraps around, so -1 becomes 4294967295.
  /// </summary>
  public unsafe uint GetHeaderSize (uint slice)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkImageReader2_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      return _DN_vtkImageReader2_GetHeaderSize_05(pThis, slice);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern uint _DN_vtkImageReader2_GetHeaderSize_06(System.IntPtr pThis);

  /// <summary>
  /// This overload takes no slice and goes to its own native export, not to the per-slice one.
  /// </summary>
  public unsafe uint GetHeaderSize ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkImageReader2_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      return _DN_vtkImageReader2_GetHeaderSize_06(pThis);
    }
  }

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkImageReader2_New_07();

  /// <summary>
  /// Passes false to the base constructor, then stores the pointer from the native New export with
  /// SetNativePointer for later calls.
  /// </summary>
  public unsafe vtkImageReader2 ():base(false)
  {
    IntPtr ptr = _DN_vtkImageReader2_New_07();
    unsafe{
      SetNativePointer(ptr);
    }
  }

  public vtkImageReader2(bool donothing):base(donothing)
  {}

  public vtkImageReader2(IntPtr native, bool bConst):base (native, bConst)
  {
  }

  private void MarkForDeletion()
  {
  }
  /// <summary>
  /// Base disposal runs in the finally block even if the empty MarkForDeletion throws.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)]  bool A_0)
  {
    if(A_0){
      try{ 
      MarkForDeletion();
      }
      finally
      {
        base.Dispose(true);
      }
    }
		else
		{
			base.Dispose(false);
		}
  }
}
}
