/*
 * Wraps a native object made by new_vtkBase64InputStream, derived from vtkInputStream. The default
 * constructor chains through vtkInputStream's bool constructor, which forwards without allocating,
 * then creates and stores its own pointer. GetClassName and NewInstance pass that pointer by
 * reference to vtkIODotNetPINVOKE. Disposal goes through the empty _In step to the base.
 */
namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkBase64InputStream : vtkInputStream
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
// The returned pointer is read as an ANSI C string into a managed string.
vtkIODotNetPINVOKE.vtkBase64InputStream_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkBase64InputStream NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkBase64InputStream_NewInstance_0(ref m_instance);
// NewInstance yields a different object than this one, wrapped with bConst false.
vtkBase64InputStream __result_vtk = new vtkBase64InputStream(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkBase64InputStream SafeDownCast(vtkObject o) {

 IntPtr __ret = vtkIODotNetPINVOKE.vtkBase64InputStream_SafeDownCast_0(o.GetNativePointer());
vtkBase64InputStream __result_vtk = new vtkBase64InputStream(__ret, false);
return __result_vtk; }
/// <summary>
/// base(false) lands in vtkInputStream(bool), whose body is empty, so no second native object is
/// created.
/// </summary>
public vtkBase64InputStream() : base(false) {
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkBase64InputStream(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		// A failed setup leaves hasBeenSet false and triggers Dispose(true) before the exception
		// continues.
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


public vtkBase64InputStream([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


public vtkBase64InputStream(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
    if(disposing)
    {
        // The finally makes base disposal happen even if _In throws.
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
