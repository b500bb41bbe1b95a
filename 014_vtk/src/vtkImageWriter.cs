/*
 * Wraps a native object from new_vtkImageWriter and serves as the base of vtkBMPWriter. The bool
 * constructor forwards to vtkImageAlgorithm without allocating, so only the most derived default
 * constructor creates a native object. GetClassName, NewInstance and DeleteFiles each pass
 * m_instance by reference to vtkIODotNetPINVOKE. The returned name or pointer becomes a managed
 * string or a wrapper.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkImageWriter : vtkImageAlgorithm
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
// __ret receives a pointer to an ANSI string, copied into a managed string by PtrToStringAnsi.
vtkIODotNetPINVOKE.vtkImageWriter_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkImageWriter NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkImageWriter_NewInstance_0(ref m_instance);
vtkImageWriter __result_vtk = new vtkImageWriter(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkImageWriter SafeDownCast(vtkObject o) {

 IntPtr __ret = vtkIODotNetPINVOKE.vtkImageWriter_SafeDownCast_0(o.GetNativePointer());
// No check is made on __ret before it is wrapped with bConst false.
vtkImageWriter __result_vtk = new vtkImageWriter(__ret, false);
return __result_vtk; }
/// <summary>
/// Takes no arguments and returns nothing; all work happens in the native call on this instance.
/// </summary>
public unsafe void DeleteFiles() {

 vtkIODotNetPINVOKE.vtkImageWriter_DeleteFiles_1(ref m_instance);  }
public vtkImageWriter() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkImageWriter(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


/// <summary>
/// vtkBMPWriter() arrives here with false; the empty body leaves allocation to the caller.
/// </summary>
public vtkImageWriter([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


public vtkImageWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
    if(disposing)
    {
        // base.Dispose(true) is in finally, so it runs even if _In throws.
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
