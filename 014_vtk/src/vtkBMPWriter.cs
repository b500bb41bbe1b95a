/*
 * Wraps a native writer object created by new_vtkBMPWriter. Its pointer is kept for calls into
 * vtkIODotNetPINVOKE, which return a class name or a pointer that becomes a new wrapper.
 * Construction cleans up after itself on failure. Disposal forwards to vtkImageWriter after the
 * empty _In step.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkBMPWriter : vtkImageWriter
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
vtkIODotNetPINVOKE.vtkBMPWriter_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkBMPWriter NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkBMPWriter_NewInstance_0(ref m_instance);
// The returned pointer is not checked here; it is wrapped as it comes back, with bConst false.
vtkBMPWriter __result_vtk = new vtkBMPWriter(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkBMPWriter SafeDownCast(vtkObject o) {

 // Only the native pointer of o crosses to native code, and the result gets a fresh managed
 // wrapper rather than o itself.
 IntPtr __ret = vtkIODotNetPINVOKE.vtkBMPWriter_SafeDownCast_0(o.GetNativePointer());
vtkBMPWriter __result_vtk = new vtkBMPWriter(__ret, false);
return __result_vtk; }
public vtkBMPWriter() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkBMPWriter(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		// A throw between creation and SetNativePointer leaves hasBeenSet false, so Dispose(true)
		// runs before the exception propagates.
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


public vtkBMPWriter([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


/// <summary>
/// Adopts an existing native pointer instead of creating one.
/// </summary>
public vtkBMPWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
    if(disposing)
    {
        // _In is empty, so disposing only reaches base.Dispose(true), guarded by finally.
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
