/*
 * Wraps a native particle writer object for managed code, forwarding each call to a Cdecl export
 * of vtkIODotNet. GetClassName and NewInstance first check the instance pointer with this class's
 * native downcast and throw ApplicationException on IntPtr.Zero. The parameterless constructor
 * creates the native object, while the other two constructors only forward a flag or wrap an
 * existing pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
public class vtkAbstractParticleWriter : vtkWriter {

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAbstractParticleWriter_SafeDownCast(System.IntPtr o);

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAbstractParticleWriter_GetClassName_01(System.IntPtr pVtk);

  public unsafe string GetClassName ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      // This class's downcast export has no numeric suffix, unlike the GetClassName and
      // NewInstance exports declared next to it.
      IntPtr pntr = _DN_vtkAbstractParticleWriter_SafeDownCast(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkAbstractParticleWriter_GetClassName_01(pThis);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);
    }
  }


  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAbstractParticleWriter_NewInstance_02(System.IntPtr pThis);

  public unsafe vtkAbstractParticleWriter NewInstance ()
  {
    IntPtr pThis = m_instance;
    unsafe{
      IntPtr pntr = _DN_vtkAbstractParticleWriter_SafeDownCast(pThis);
      if ( pntr == IntPtr.Zero ) throw new System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr ret = _DN_vtkAbstractParticleWriter_NewInstance_02(pThis);
      // The native result is wrapped with bConst false and typed as this class, not as a subclass.
      return new vtkAbstractParticleWriter(ret, false);
    }
  }

  [DllImport("vtkIODotNet", CallingConvention = CallingConvention.Cdecl)] 
  static extern IntPtr _DN_vtkAbstractParticleWriter_New_03();

  public unsafe vtkAbstractParticleWriter ():base(false)
  {
    IntPtr ptr = _DN_vtkAbstractParticleWriter_New_03();
    unsafe{
      SetNativePointer(ptr);
    }
  }

  public vtkAbstractParticleWriter(bool donothing):base(donothing)
  {}

  public vtkAbstractParticleWriter(IntPtr native, bool bConst):base (native, bConst)
  {
  }

  private void MarkForDeletion()
  {
  }
  /// <summary>
  /// Base disposal runs in the finally block even if the empty MarkForDeletion throws. A false flag
  /// skips MarkForDeletion altogether.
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
