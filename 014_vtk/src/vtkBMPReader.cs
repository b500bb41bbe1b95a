/*
 * Wraps a native object behind a .NET class. The default constructor creates the object through
 * new_vtkBMPReader and stores its pointer. GetClassName and NewInstance pass that handle by
 * reference to vtkIODotNetPINVOKE. Returned pointers are turned into managed strings or new
 * wrappers. Disposal runs the empty _In step and then leaves release to the base class.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkBMPReader : vtkImageReader
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
// The native call writes a pointer to an ANSI name into __ret, and PtrToStringAnsi builds the
// managed string from it.
vtkIODotNetPINVOKE.vtkBMPReader_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkBMPReader NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkBMPReader_NewInstance_0(ref m_instance);
// The new pointer is wrapped with bConst false, the same flag SafeDownCast uses.
vtkBMPReader __result_vtk = new vtkBMPReader(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkBMPReader SafeDownCast(vtkObject o) {

 IntPtr __ret = vtkIODotNetPINVOKE.vtkBMPReader_SafeDownCast_0(o.GetNativePointer());
vtkBMPReader __result_vtk = new vtkBMPReader(__ret, false);
return __result_vtk; }
public vtkBMPReader() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkBMPReader(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		// If new_vtkBMPReader or SetNativePointer throws, hasBeenSet stays false, so the
		// half-built wrapper is disposed before the exception leaves the constructor.
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


public vtkBMPReader([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


public vtkBMPReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
    // The finally makes base.Dispose(true) run even if _In throws; the false path skips _In
    // entirely.
    if(disposing)
    {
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
