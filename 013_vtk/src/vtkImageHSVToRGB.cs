/*
 * Wraps a native object so managed code can create it, cast to it, make a new instance of it and
 * read its class name. Each of these members hands a native pointer to a matching native entry
 * point.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageHSVToRGB : vtkThreadedImageAlgorithm {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageHSVToRGB NewInstance() {

		IntPtr __Result = NewInstance_53(this.GetNativePointer());
		vtkImageHSVToRGB ret =  new vtkImageHSVToRGB(__Result, false);
		return ret;
	}
	public static new vtkImageHSVToRGB SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_54(native);
		vtkImageHSVToRGB ret =  new vtkImageHSVToRGB(__Result, false);
		return ret;
	}
	public vtkImageHSVToRGB() : base(false)	{
		try	{

			IntPtr instance = vtkImageHSVToRGB_55();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	/// <summary>
	/// Passes donothing straight to the base and calls no native code. The parameterless
	/// constructor is the one that creates and registers a native instance.
	/// </summary>
	public vtkImageHSVToRGB(bool donothing) : base(donothing)	{
	}
	public vtkImageHSVToRGB(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
