/*
 * Gives managed code a handle to a native object: the default constructor gets a new native
 * instance and stores its pointer. The other members pass that pointer to native entry points and
 * then wrap or marshal what comes back.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageFourierCenter : vtkImageDecomposeFilter {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageFourierCenter NewInstance() {

		IntPtr __Result = NewInstance_19(this.GetNativePointer());
		vtkImageFourierCenter ret =  new vtkImageFourierCenter(__Result, false);
		return ret;
	}
	public static new vtkImageFourierCenter SafeDownCast(vtkObject o) {

		// A null o throws NullReferenceException on the line above. Otherwise the native reference
		// goes to the native cast, and whatever pointer returns, zero included, is wrapped with
		// bConst false.
		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_20(native);
		vtkImageFourierCenter ret =  new vtkImageFourierCenter(__Result, false);
		return ret;
	}
	public vtkImageFourierCenter() : base(false)	{
		try	{

			IntPtr instance = vtkImageFourierCenter_21();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageFourierCenter(bool donothing) : base(donothing)	{
	}
	public vtkImageFourierCenter(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
