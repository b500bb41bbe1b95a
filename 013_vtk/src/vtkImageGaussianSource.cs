/*
 * Wraps a native object made by the default constructor and lets managed code set its extent. Like
 * the class-name, instance and cast members, SetWholeExtent works through the pointer stored at
 * construction. It throws ApplicationException when that pointer is zero instead of calling native
 * code.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageGaussianSource : vtkImageAlgorithm {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageGaussianSource NewInstance() {

		IntPtr __Result = NewInstance_31(this.GetNativePointer());
		vtkImageGaussianSource ret =  new vtkImageGaussianSource(__Result, false);
		return ret;
	}
	public static new vtkImageGaussianSource SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_32(native);
		vtkImageGaussianSource ret =  new vtkImageGaussianSource(__Result, false);
		return ret;
	}
	 /// <summary>
	 /// The six ints reach native code in the order given, min before max for each axis, e.g. (0,
	 /// 63, 0, 63, 0, 0) with zMin and zMax both 0. Nothing here checks that a min does not exceed
	 /// its max.
	 /// </summary>
	 public void SetWholeExtent(int  xMinx, int  xMax, int  yMin, int  yMax, int  zMin, int  zMax) {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetWholeExtent_33(native, xMinx, xMax, yMin, yMax, zMin, zMax);
	}
	public vtkImageGaussianSource() : base(false)	{
		try	{

			IntPtr instance = vtkImageGaussianSource_34();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageGaussianSource(bool donothing) : base(donothing)	{
	}
	public vtkImageGaussianSource(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
