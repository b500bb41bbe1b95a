/*
 * Wraps a native object from new_vtkImageReader and is itself the base of vtkBMPReader. Subclasses
 * enter through the bool constructor, which only forwards to vtkImageReader2, so each object gets
 * one native allocation, made by the most derived class. Instance calls, including SetDataMask,
 * pass m_instance by reference to vtkIODotNetPINVOKE.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkImageReader : vtkImageReader2
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
// The native side fills __ret with a pointer to an ANSI name, which is then converted to a managed
// string.
vtkIODotNetPINVOKE.vtkImageReader_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkImageReader NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkImageReader_NewInstance_0(ref m_instance);
// The returned pointer is wrapped as a vtkImageReader with bConst false, whatever its native type.
vtkImageReader __result_vtk = new vtkImageReader(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkImageReader SafeDownCast(vtkObject o) {

 IntPtr __ret = vtkIODotNetPINVOKE.vtkImageReader_SafeDownCast_0(o.GetNativePointer());
vtkImageReader __result_vtk = new vtkImageReader(__ret, false);
return __result_vtk; }
/// <summary>
/// The int goes to the native setter unchanged; no range check happens on this side.
/// </summary>
public unsafe void SetDataMask(int val) {

 vtkIODotNetPINVOKE.vtkImageReader_SetDataMask_1(ref m_instance, val);  }
public vtkImageReader() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkImageReader(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


/// <summary>
/// vtkBMPReader() calls this with false; the body is empty, so nothing is allocated here.
/// </summary>
public vtkImageReader([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


/// <summary>
/// Adopts an existing native pointer, as NewInstance and SafeDownCast need.
/// </summary>
public vtkImageReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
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
