namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkDataWriter : vtkWriter
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
vtkIODotNetPINVOKE.vtkDataWriter_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkDataWriter NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkDataWriter_NewInstance_0(ref m_instance);
vtkDataWriter __result_vtk = new vtkDataWriter(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkDataWriter SafeDownCast(vtkObject o) {

 // o must not be null, because its pointer is read before the native cast. The returned wrapper is
 // never null.
 IntPtr __ret = vtkIODotNetPINVOKE.vtkDataWriter_SafeDownCast_0(o.GetNativePointer());
vtkDataWriter __result_vtk = new vtkDataWriter(__ret, false);
return __result_vtk; }
/// <summary>
///    Get the string (will be null terminated).
/// </summary>
public unsafe string RegisterAndGetOutputString() {

IntPtr __ret = IntPtr.Zero;
vtkIODotNetPINVOKE.vtkDataWriter_RegisterAndGetOutputString_1(ref m_instance, out __ret);
// PtrToStringAnsi stops at the first zero byte. Only the text up to there reaches the managed
// string, which can shorten binary output.
return Marshal.PtrToStringAnsi(__ret);
}
/// <summary>
///    Switch between ASCII and binary file writing.
/// </summary>
public unsafe void SetFileTypeToASCII() {

 // The ASCII/binary mode lives in the native writer and not in this wrapper, so set it before
 // writing.
 vtkIODotNetPINVOKE.vtkDataWriter_SetFileTypeToASCII_1(ref m_instance);  }
/// <summary>
///    Switch between ASCII and binary file writing.
/// </summary>
public unsafe void SetFileTypeToBinary() {

 vtkIODotNetPINVOKE.vtkDataWriter_SetFileTypeToBinary_1(ref m_instance);  }
public vtkDataWriter() : base(false) {
	// The pointer is marked as set only after SetNativePointer returns. Any earlier throw disposes
	// the partly built wrapper.
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkDataWriter(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


public vtkDataWriter([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


public vtkDataWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
    if(disposing)
    {
        try {
        // base.Dispose(true) still runs if _In throws.
        _In();
        } finally {
            base.Dispose(true);
        }
    } else {
            base.Dispose(false);
    }}
}
}
