/*
 * Wraps a native unstructured-grid reader object for managed code. Each call goes to a Cdecl
 * export of the vtkIODotNet library and passes the pointer held in m_instance. Every instance
 * method first runs that pointer through the class's native downcast and throws
 * ApplicationException when the result is IntPtr.Zero, so a wrapper around a native object of
 * another type fails before the real call is made. Methods that return text copy the native ANSI
 * buffer into a managed string with Marshal.PtrToStringAnsi. Byte order and the point and cell
 * array flags are set and read through these calls, and no copy is kept on the managed side.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkAVSucdReader : vtkUnstructuredGridAlgorithm {

  /// <summary>
  /// This generic native cast is used only by the static SafeDownCast, to check that the argument
  /// is a native object at all before the class-specific cast.
  /// </summary>
  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkObject_SafeDownCast(System.IntPtr o);

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAVSucdReader_GetClassName_01(System.IntPtr pVtk);

  /// <summary>
  /// Marshal.PtrToStringAnsi returns null for a zero pointer, so a zero result from the native call
  /// becomes null here, not an exception. Otherwise the text is copied into a new managed string.
  /// </summary>
  public unsafe string GetClassName ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      // The downcast result pntr serves only as this check. The native call below still receives
      // pThis unchanged.
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkAVSucdReader_GetClassName_01(pThis);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAVSucdReader_NewInstance_02(System.IntPtr pThis);

  /// <summary>
  /// The returned pointer is wrapped in a new managed object with bConst false. The result is a
  /// second wrapper with its own native pointer, not this instance.
  /// </summary>
  public unsafe vtkAVSucdReader NewInstance ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkAVSucdReader_NewInstance_02(pThis);
      return new vtkAVSucdReader(ret, false);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAVSucdReader_SafeDownCast_03(IntPtr o);

  /// <summary>
  /// Throws ApplicationException when the generic vtkObject cast of o's pointer gives IntPtr.Zero.
  /// It then wraps the class-specific cast result with bConst false. A null o throws
  /// NullReferenceException at GetNativePointer, before any native call.
  /// </summary>
  public static unsafe vtkAVSucdReader SafeDownCast (vtkObject o)
  {
    IntPtr pObj = o.GetNativePointer();
    IntPtr pObjTmp = _DN_vtkObject_SafeDownCast(pObj);
    if ( pObjTmp == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr ret = _DN_vtkAVSucdReader_SafeDownCast_03(pObj);
    return new vtkAVSucdReader(ret, false);
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_SetByteOrderToBigEndian_04(System.IntPtr pThis);

  /// <summary>
  /// Nothing comes back from the native call, so GetByteOrderAsString is the only way shown here to
  /// read the setting back.
  /// </summary>
  public unsafe void SetByteOrderToBigEndian ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_SetByteOrderToBigEndian_04(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_SetByteOrderToLittleEndian_05(System.IntPtr pThis);

  public unsafe void SetByteOrderToLittleEndian ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_SetByteOrderToLittleEndian_05(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAVSucdReader_GetByteOrderAsString_06(System.IntPtr pThis);

  /// <summary>
  /// Like GetClassName, a zero native pointer yields null. Any other result is copied into a
  /// managed string.
  /// </summary>
  public unsafe string GetByteOrderAsString ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkAVSucdReader_GetByteOrderAsString_06(pThis);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern int _DN_vtkAVSucdReader_GetNumberOfPointArrays_07(System.IntPtr pThis);

  /// <summary>
  /// Pass-through of the native int, with no caching. Each call asks the native object again, so
  /// the value reflects its state at that moment.
  /// </summary>
  public unsafe int GetNumberOfPointArrays ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      return _DN_vtkAVSucdReader_GetNumberOfPointArrays_07(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern int _DN_vtkAVSucdReader_GetNumberOfCellArrays_08(System.IntPtr pThis);

  public unsafe int GetNumberOfCellArrays ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      return _DN_vtkAVSucdReader_GetNumberOfCellArrays_08(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAVSucdReader_GetPointArrayName_09(System.IntPtr pThis, int index);

  /// <summary>
  /// The index goes to native code with no range check on the managed side. If native returns
  /// IntPtr.Zero, the caller gets null rather than an exception.
  /// </summary>
  public unsafe string GetPointArrayName (int index)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkAVSucdReader_GetPointArrayName_09(pThis, index);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAVSucdReader_GetCellArrayName_10(System.IntPtr pThis, int index);

  public unsafe string GetCellArrayName (int index)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkAVSucdReader_GetCellArrayName_10(pThis, index);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern int _DN_vtkAVSucdReader_GetPointArrayStatus_11(System.IntPtr pThis, string name);

  /// <summary>
  /// The name is marshalled as an ANSI string for the duration of the call. The int status comes
  /// back from native code unchanged.
  /// </summary>
  public unsafe int GetPointArrayStatus (string name)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      return _DN_vtkAVSucdReader_GetPointArrayStatus_11(pThis, name);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern int _DN_vtkAVSucdReader_GetCellArrayStatus_12(System.IntPtr pThis, string name);

  public unsafe int GetCellArrayStatus (string name)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      return _DN_vtkAVSucdReader_GetCellArrayStatus_12(pThis, name);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_SetPointArrayStatus_13(System.IntPtr pThis, string name, int status);

  /// <summary>
  /// The status is passed through as an int with no range check here. For example, 5 or -1 reach
  /// native code exactly as given.
  /// </summary>
  public unsafe void SetPointArrayStatus (string name, int status)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_SetPointArrayStatus_13(pThis, name, status);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_SetCellArrayStatus_14(System.IntPtr pThis, string name, int status);

  /// <summary>
  /// Same marshalling as SetPointArrayStatus, but for cell arrays, through a separate native
  /// export.
  /// </summary>
  public unsafe void SetCellArrayStatus (string name, int status)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_SetCellArrayStatus_14(pThis, name, status);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_DisableAllCellArrays_15(System.IntPtr pThis);

  /// <summary>
  /// Acts on all cell arrays in one native call, instead of one SetCellArrayStatus call per name.
  /// </summary>
  public unsafe void DisableAllCellArrays ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_DisableAllCellArrays_15(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_EnableAllCellArrays_16(System.IntPtr pThis);

  public unsafe void EnableAllCellArrays ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_EnableAllCellArrays_16(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_DisableAllPointArrays_17(System.IntPtr pThis);

  /// <summary>
  /// Point-array counterpart of DisableAllCellArrays, through its own native export.
  /// </summary>
  public unsafe void DisableAllPointArrays ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_DisableAllPointArrays_17(pThis);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkAVSucdReader_EnableAllPointArrays_18(System.IntPtr pThis);

  public unsafe void EnableAllPointArrays ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAVSucdReader_SafeDownCast_03(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkAVSucdReader_EnableAllPointArrays_18(pThis);
    }
  }

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAVSucdReader_New_19();

  /// <summary>
  /// Passes false to the base constructor, then creates the native object and stores its pointer
  /// with SetNativePointer. Every later instance method depends on that stored pointer.
  /// </summary>
  public unsafe vtkAVSucdReader ():base(false)
  {
    IntPtr ptr = _DN_vtkAVSucdReader_New_19();
    unsafe{
      SetNativePointer(ptr);
    }
  }

  /// <summary>
  /// Forwards the flag to the base constructor and creates no native object of its own.
  /// </summary>
  public vtkAVSucdReader(bool donothing):base(donothing)
  {}

  /// <summary>
  /// Wraps an existing native pointer without calling the native New export. NewInstance and
  /// SafeDownCast build their results this way with bConst false.
  /// </summary>
  public vtkAVSucdReader(IntPtr native, bool bConst):base (native, bConst)
  {
  }

  /// <summary>
  /// Empty body. Dispose calls it before base disposal, so any cleanup placed here would run first.
  /// </summary>
  private void MarkForDeletion()
  {
  }
  /// <summary>
  /// When A_0 is true, base.Dispose(true) sits in a finally block, so it still runs if
  /// MarkForDeletion throws. When A_0 is false, only base.Dispose(false) runs.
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
