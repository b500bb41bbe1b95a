/*
 * Wraps a native object made by new_vtkBYUReader, deriving from vtkPolyDataAlgorithm. The instance
 * methods hand m_instance by reference to vtkIODotNetPINVOKE and convert what comes back. The
 * class name becomes an ANSI-decoded string, and a new object becomes another wrapper. The
 * constructor disposes itself if setup throws, and disposal ends in the base class.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkBYUReader : vtkPolyDataAlgorithm
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
vtkIODotNetPINVOKE.vtkBYUReader_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkBYUReader NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkBYUReader_NewInstance_0(ref m_instance);
// bConst false marks the wrapped pointer the same way SafeDownCast does.
vtkBYUReader __result_vtk = new vtkBYUReader(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkBYUReader SafeDownCast(vtkObject o) {

 // The cast happens natively on o's pointer; whatever pointer is returned is wrapped without a
 // check here.
 IntPtr __ret = vtkIODotNetPINVOKE.vtkBYUReader_SafeDownCast_0(o.GetNativePointer());
vtkBYUReader __result_vtk = new vtkBYUReader(__ret, false);
return __result_vtk; }
public vtkBYUReader() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkBYUReader(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		// Cleanup only happens when setup failed; on success the finally does nothing.
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


public vtkBYUReader([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


/// <summary>
/// Used by NewInstance and SafeDownCast to wrap pointers that already exist.
/// </summary>
public vtkBYUReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
    if(disposing)
    {
        // The finally makes base.Dispose(true) run even if _In throws.
        try {
        _In();
        } finally {
            base.Dispose(true);
        }
    } else {
            base.Dispose(false);
    }}
}
}
