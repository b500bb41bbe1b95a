/*
 * Wraps a native object in a managed class whose members create it, cast to it, make a new
 * instance of it or read its class name, each through a native entry point.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageGradient : vtkThreadedImageAlgorithm {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageGradient NewInstance() {

		IntPtr __Result = NewInstance_35(this.GetNativePointer());
		vtkImageGradient ret =  new vtkImageGradient(__Result, false);
		return ret;
	}
	public static new vtkImageGradient SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_36(native);
		vtkImageGradient ret =  new vtkImageGradient(__Result, false);
		return ret;
	}
	/// <summary>
	/// The finally block runs even when the native call throws. The GetCppThisFlag check therefore
	/// decides in every case whether base.Dispose(true) runs.
	/// </summary>
	public vtkImageGradient() : base(false)	{
		try	{

			IntPtr instance = vtkImageGradient_37();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageGradient(bool donothing) : base(donothing)	{
	}
	public vtkImageGradient(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
