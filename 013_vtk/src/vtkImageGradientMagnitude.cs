/*
 * Holds a pointer to a native object and routes managed calls to native entry points. Construction
 * creates and registers the object, and the remaining members read its name or build new wrappers
 * around pointers that native code returns.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageGradientMagnitude : vtkThreadedImageAlgorithm {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	/// <summary>
	/// Wraps the returned pointer with bConst false through the IntPtr constructor, so the new
	/// object skips the create-and-register steps of the default constructor. A zero pointer is
	/// wrapped as it is.
	/// </summary>
	new public vtkImageGradientMagnitude NewInstance() {

		IntPtr __Result = NewInstance_38(this.GetNativePointer());
		vtkImageGradientMagnitude ret =  new vtkImageGradientMagnitude(__Result, false);
		return ret;
	}
	public static new vtkImageGradientMagnitude SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_39(native);
		vtkImageGradientMagnitude ret =  new vtkImageGradientMagnitude(__Result, false);
		return ret;
	}
	public vtkImageGradientMagnitude() : base(false)	{
		try	{

			IntPtr instance = vtkImageGradientMagnitude_40();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageGradientMagnitude(bool donothing) : base(donothing)	{
	}
	public vtkImageGradientMagnitude(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
