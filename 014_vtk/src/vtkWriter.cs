/*
 * Wraps a native writer object for managed code, forwarding calls to Cdecl exports of vtkIODotNet.
 * Before each call, the instance pointer passes through the writer downcast, and a zero result
 * throws ApplicationException. The SetInput overloads also check their input with a vtkDataObject
 * downcast, before the writer itself is checked. EncodeString and SetInput return nothing, so
 * native results are not reported back to the caller.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkWriter : vtkAlgorithm {

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkWriter_SafeDownCast(System.IntPtr o);

  /// <summary>
  /// Used only to check the input argument of both SetInput overloads.
  /// </summary>
  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkDataObject_SafeDownCast(System.IntPtr o);

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkWriter_GetClassName_01(System.IntPtr pVtk);

  /// <summary>
  /// A zero native result becomes null through PtrToStringAnsi. Any other result is copied into a
  /// managed string.
  /// </summary>
  public unsafe string GetClassName ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkWriter_SafeDownCast(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkWriter_GetClassName_01(pThis);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkWriter_NewInstance_02(System.IntPtr pThis);

  public unsafe vtkWriter NewInstance ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkWriter_SafeDownCast(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkWriter_NewInstance_02(pThis);
      return new vtkWriter(ret, false);
    }
  }


  /// <summary>
  /// The U1 attribute marshals doublePercent as one byte, matching a native one-byte bool rather
  /// than a four-byte int.
  /// </summary>
  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkWriter_EncodeString_03(System.IntPtr pThis, string resname, string name, [MarshalAs(UnmanagedType.U1)] bool doublePercent);

  /// <summary>
  /// Both strings are marshalled as ANSI for the call, and nothing is returned to the caller.
  /// </summary>
  public unsafe void EncodeString (string resname, string name, bool doublePercent)
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkWriter_SafeDownCast(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkWriter_EncodeString_03(pThis, resname, name, doublePercent);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkWriter_SetInput_04(System.IntPtr pThis, int index, IntPtr input);

  /// <summary>
  /// The input is checked first. A null input throws NullReferenceException at GetNativePointer,
  /// and a pointer that fails the vtkDataObject cast throws ApplicationException before the writer
  /// pointer is tested. The original pInput, not the cast result, is what reaches native code,
  /// along with the unchecked index.
  /// </summary>
  public unsafe void SetInput (int index, vtkDataObject input)
  {
    IntPtr pInput = input.GetNativePointer();
    IntPtr pInputTmp = _DN_vtkDataObject_SafeDownCast(pInput);
    if ( pInputTmp == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkWriter_SafeDownCast(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkWriter_SetInput_04(pThis, index, pInput);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern void _DN_vtkWriter_SetInput_05(System.IntPtr pThis, IntPtr input);

  /// <summary>
  /// Same checks and order as the indexed overload, but it calls a native export that takes no
  /// index.
  /// </summary>
  public unsafe void SetInput (vtkDataObject input)
  {
    IntPtr pInput = input.GetNativePointer();
    IntPtr pInputTmp = _DN_vtkDataObject_SafeDownCast(pInput);
    if ( pInputTmp == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkWriter_SafeDownCast(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      _DN_vtkWriter_SetInput_05(pThis, pInput);
    }
  }

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkWriter_New_06();

  /// <summary>
  /// Passes false to the base constructor, then stores the pointer from the native New export with
  /// SetNativePointer.
  /// </summary>
  public unsafe vtkWriter ():base(false)
  {
    IntPtr ptr = _DN_vtkWriter_New_06();
    unsafe{
      SetNativePointer(ptr);
    }
  }

  public vtkWriter(bool donothing):base(donothing)
  {}

  public vtkWriter(IntPtr native, bool bConst):base (native, bConst)
  {
  }

  private void MarkForDeletion()
  {
  }
  /// <summary>
  /// Base disposal runs in the finally block even if MarkForDeletion throws. A false flag goes
  /// straight to base.Dispose(false).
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
