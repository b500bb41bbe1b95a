namespace vtk{
using System;

using System.Runtime.InteropServices;


public class vtkInputStream : vtkObject
{

/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe string GetClassName() {

IntPtr __ret = IntPtr.Zero;
vtkIODotNetPINVOKE.vtkInputStream_GetClassName_0(ref m_instance, out __ret);
return Marshal.PtrToStringAnsi(__ret);
}
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public unsafe vtkInputStream NewInstance() {

IntPtr __ret = vtkIODotNetPINVOKE.vtkInputStream_NewInstance_0(ref m_instance);
vtkInputStream __result_vtk = new vtkInputStream(__ret, false);
return __result_vtk; }
/// <remarks>
///    Standard methods for instances of this class.
/// </remarks>
public static unsafe vtkInputStream SafeDownCast(vtkObject o) {

 IntPtr __ret = vtkIODotNetPINVOKE.vtkInputStream_SafeDownCast_0(o.GetNativePointer());
vtkInputStream __result_vtk = new vtkInputStream(__ret, false);
return __result_vtk; }
/// <summary>
///    Reads requested amount of data from the input stream.  The actual
/// amount read is returned.
/// </summary>
public unsafe uint Read(ref string data, uint length) {

  // data is copied into an unmanaged ANSI buffer, and the native read fills that buffer. Its size
  // follows data, padded to length characters when data is shorter.
  IntPtr intPtr_data = Marshal.StringToHGlobalAnsi(data.Length < length ? data.PadRight((int)length) : data);

// The return value is the count actually read, which can be below length.
sbyte* char_data = (sbyte*)intPtr_data.ToPointer(); uint __ret = vtkIODotNetPINVOKE.vtkInputStream_Read_1(ref m_instance, char_data, length);


  data = data.Remove(0, data.Length);


 
  {
      IntPtr ip = new IntPtr(char_data);
      data = data.Insert(0, Marshal.PtrToStringAnsi(ip));
  }



  {
      // The buffer is freed only after its contents have been copied out. Nothing may read
      // char_data past this point.
      IntPtr ip = new IntPtr(char_data);
      Marshal.FreeHGlobal(ip);
  }
  return __ret; }
public vtkInputStream() : base(false) {
	// hasBeenSet is set after SetNativePointer, so a throw during native allocation disposes the
	// wrapper.
	bool hasBeenSet = false;
	try {

 IntPtr ret = vtkIODotNetPINVOKE.new_vtkInputStream(); 

		 SetNativePointer(ret);
		hasBeenSet = true;
	} finally {
		if(!hasBeenSet) {
			Dispose(true);
		}
	}

}


public vtkInputStream([MarshalAs(UnmanagedType.U1)] bool donothing)  : base(donothing) {
}


public vtkInputStream(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst) {}
private void _In(){}

protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
{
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
