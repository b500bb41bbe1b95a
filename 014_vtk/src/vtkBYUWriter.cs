/*
 * Wraps a native object from new_vtkBYUWriter on top of vtkPolyDataWriter. The default constructor
 * reaches the base through its do-nothing constructor, so only one native object is created, here.
 * Instance calls pass m_instance by reference to vtkIODotNetPINVOKE. Returned pointers become
 * strings or new wrappers.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkBYUWriter : vtkPolyDataWriter
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
vtkIODotNetPINVOKE.vtkBYUWriter_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkBYUWriter NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkBYUWriter_NewInstance_0(ref m_instance);
// The result is a separate wrapper around the pointer the native call returns.
vtkBYUWriter __result_vtk = new vtkBYUWriter(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkBYUWriter SafeDownCast(vtkObject o) {

 IntPtr __ret = vtkIODotNetPINVOKE.vtkBYUWriter_SafeDownCast_0(o.GetNativePointer());
vtkBYUWriter __result_vtk = new vtkBYUWriter(__ret, false);
return __result_vtk; }
/// <summary>
/// base(false) reaches vtkPolyDataWriter's bool constructor, which only forwards upward and creates
/// no native object of its own.
/// </summary>
public vtkBYUWriter() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkBYUWriter(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		// If allocation or SetNativePointer throws, the wrapper is disposed before the exception
		// leaves.
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


public vtkBYUWriter([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


public vtkBYUWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
    if(disposing)
    {
        // base.Dispose(true) sits in finally, so it still runs if _In throws.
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
