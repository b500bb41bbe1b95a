/*
 * Keeps a managed handle to a native object made in the default constructor. Its lookup members
 * pass that handle to native entry points and wrap the returned pointers with bConst false, and
 * disposal goes through the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageHybridMedian2D : vtkImageSpatialAlgorithm {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageHybridMedian2D NewInstance() {

		IntPtr __Result = NewInstance_56(this.GetNativePointer());
		vtkImageHybridMedian2D ret =  new vtkImageHybridMedian2D(__Result, false);
		return ret;
	}
	public static new vtkImageHybridMedian2D SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_57(native);
		vtkImageHybridMedian2D ret =  new vtkImageHybridMedian2D(__Result, false);
		return ret;
	}
	public vtkImageHybridMedian2D() : base(false)	{
		try	{

			IntPtr instance = vtkImageHybridMedian2D_58();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageHybridMedian2D(bool donothing) : base(donothing)	{
	}
	public vtkImageHybridMedian2D(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	/// <summary>
	/// Adds no work of its own. Disposal, including the call the constructor's finally block may
	/// make, runs entirely in the base Dispose(bool).
	/// </summary>
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
