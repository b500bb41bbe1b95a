/*
 * Lets managed code hold and query a native object. The default constructor fetches a native
 * instance and stores its pointer, and the lookup members hand that pointer, or a reference taken
 * from it, to native code.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageHSIToRGB : vtkThreadedImageAlgorithm {
	new public string GetClassName() {

		// The zero test applies to the returned name pointer, not to the object pointer. A
		// non-zero pointer is copied into a managed string by reading ANSI bytes up to the first
		// null, and zero ends in ApplicationException.
		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageHSIToRGB NewInstance() {

		IntPtr __Result = NewInstance_50(this.GetNativePointer());
		vtkImageHSIToRGB ret =  new vtkImageHSIToRGB(__Result, false);
		return ret;
	}
	public static new vtkImageHSIToRGB SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_51(native);
		vtkImageHSIToRGB ret =  new vtkImageHSIToRGB(__Result, false);
		return ret;
	}
	public vtkImageHSIToRGB() : base(false)	{
		try	{

			IntPtr instance = vtkImageHSIToRGB_52();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageHSIToRGB(bool donothing) : base(donothing)	{
	}
	public vtkImageHSIToRGB(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
