/*
 * Wraps a native object from new_vtkPolyDataWriter, derived from vtkDataWriter and used as the
 * base of vtkBYUWriter. Instance calls hand m_instance by reference to vtkIODotNetPINVOKE.
 * Returned pointers are turned into a class-name string or wrappers: a vtkPolyDataWriter from
 * NewInstance and SafeDownCast, a vtkPolyData from either GetInput overload. Construction disposes
 * itself if setup throws. Disposal runs the empty _In step before the base.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkPolyDataWriter : vtkDataWriter
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
// The pointer in __ret is read as ANSI text into a managed string.
vtkIODotNetPINVOKE.vtkPolyDataWriter_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkPolyDataWriter NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkPolyDataWriter_NewInstance_0(ref m_instance);
vtkPolyDataWriter __result_vtk = new vtkPolyDataWriter(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkPolyDataWriter SafeDownCast(vtkObject o) {

 // The cast is done natively on o's pointer, and the result is wrapped without a check here.
 IntPtr __ret = vtkIODotNetPINVOKE.vtkPolyDataWriter_SafeDownCast_0(o.GetNativePointer());
vtkPolyDataWriter __result_vtk = new vtkPolyDataWriter(__ret, false);
return __result_vtk; }
/// <param name="port">
///    input port index
/// </param>
public unsafe vtkPolyData GetInput(int port) {

 // port goes to the native call as given; the returned pointer becomes a new vtkPolyData wrapper
 // with bConst false.
 IntPtr __ret = vtkIODotNetPINVOKE.vtkPolyDataWriter_GetInput_1(ref m_instance, port);
vtkPolyData __result_vtk = new vtkPolyData(__ret, false);
return __result_vtk; }
/// <remarks>
///    Specify the input data to write.
/// </remarks>
public unsafe vtkPolyData GetInput() {

 // Same wrapping as GetInput(int), but the native overload takes no port.
 IntPtr __ret = vtkIODotNetPINVOKE.vtkPolyDataWriter_GetInput_2(ref m_instance);
vtkPolyData __result_vtk = new vtkPolyData(__ret, false);
return __result_vtk; }
/// <summary>
/// base(false) goes through vtkDataWriter's bool constructor, which only forwards, so the single
/// native object comes from new_vtkPolyDataWriter below.
/// </summary>
public vtkPolyDataWriter() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkPolyDataWriter(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


/// <summary>
/// vtkBYUWriter() chains here with false; nothing is allocated, so the subclass creates its own
/// native object.
/// </summary>
public vtkPolyDataWriter([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


/// <summary>
/// Adopts an existing pointer, as NewInstance and SafeDownCast do with bConst false.
/// </summary>
public vtkPolyDataWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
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
