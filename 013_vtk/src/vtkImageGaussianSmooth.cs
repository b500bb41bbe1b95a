/*
 * Exposes settings of a native object to managed code through thin forwarders. Each setter reads
 * the stored native pointer and throws ApplicationException when it is zero. Otherwise it hands
 * its doubles unchanged to a matching native entry point, so the managed side checks no range or
 * sign. The setters rely on a constructor having stored a non-zero pointer, either the default one
 * or the one taking an IntPtr.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageGaussianSmooth : vtkThreadedImageAlgorithm {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageGaussianSmooth NewInstance() {

		IntPtr __Result = NewInstance_22(this.GetNativePointer());
		vtkImageGaussianSmooth ret =  new vtkImageGaussianSmooth(__Result, false);
		return ret;
	}
	public static new vtkImageGaussianSmooth SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_23(native);
		vtkImageGaussianSmooth ret =  new vtkImageGaussianSmooth(__Result, false);
		return ret;
	}
	 /// <summary>
	 /// Takes two values and forwards both, in order, to a native entry point separate from those
	 /// of the SetStandardDeviation overloads below.
	 /// </summary>
	 public void SetStandardDeviations(double  arg0, double  arg1) {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetStandardDeviations_24(native, arg0, arg1);
	}
	 /// <summary>
	 /// Three overloads share this name and take three, two or one value, and each calls its own
	 /// entry point. The argument count therefore decides which native setter runs; for example,
	 /// SetStandardDeviation(1.5) reaches the single-value one.
	 /// </summary>
	 public void SetStandardDeviation(double  arg0, double  arg1, double  arg2) {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetStandardDeviation_25(native, arg0, arg1, arg2);
	}
	 public void SetStandardDeviation(double  arg0, double  arg1) {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetStandardDeviation_26(native, arg0, arg1);
	}
	 public void SetStandardDeviation(double  std) {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetStandardDeviation_27(native, std);
	}
	 /// <summary>
	 /// The zero check runs before the native call, so on an empty handle neither factor reaches
	 /// native code. SetRadiusFactor below does the same with one value.
	 /// </summary>
	 public void SetRadiusFactors(double  f, double  f2) {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetRadiusFactors_28(native, f, f2);
	}
	 public void SetRadiusFactor(double  f) {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetRadiusFactor_29(native, f);
	}
	public vtkImageGaussianSmooth() : base(false)	{
		try	{

			IntPtr instance = vtkImageGaussianSmooth_30();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageGaussianSmooth(bool donothing) : base(donothing)	{
	}
	public vtkImageGaussianSmooth(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
