/*
 * Wraps a native object and lets managed code pick the scalar type of its data, then read a native
 * string back. Each of the five SetDataScalarTypeTo methods takes no argument and calls one fixed
 * native entry point, so the choice depends on which method is called. All six methods throw
 * ApplicationException before any native call when the stored pointer is zero.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public unsafe partial class vtkImageGridSource : vtkImageAlgorithm {
	new public string GetClassName() {

		IntPtr pointer = GetVTKClassNamePointer(this.GetNativePointer());
		if (pointer == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		return Marshal.PtrToStringAnsi(pointer);
	}
	new public vtkImageGridSource NewInstance() {

		IntPtr __Result = NewInstance_41(this.GetNativePointer());
		vtkImageGridSource ret =  new vtkImageGridSource(__Result, false);
		return ret;
	}
	public static new vtkImageGridSource SafeDownCast(vtkObject o) {

		IntPtr native = NativeMethods.vtkObject_GetNativeReference(o.GetNativePointer());
		IntPtr __Result = SafeDownCast_42(native);
		vtkImageGridSource ret =  new vtkImageGridSource(__Result, false);
		return ret;
	}
	 /// <summary>
	 /// Only the pointer is passed. The chosen type is encoded in which entry point is reached, so
	 /// SetDataScalarTypeToShort and SetDataScalarTypeToUnsignedShort differ only in the native
	 /// function they call.
	 /// </summary>
	 public void SetDataScalarTypeToDouble() {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetDataScalarTypeToDouble_43(native);
	}
	 public void SetDataScalarTypeToInt() {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetDataScalarTypeToInt_44(native);
	}
	 public void SetDataScalarTypeToShort() {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetDataScalarTypeToShort_45(native);
	}
	 public void SetDataScalarTypeToUnsignedShort() {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetDataScalarTypeToUnsignedShort_46(native);
	}
	 public void SetDataScalarTypeToUnsignedChar() {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		 SetDataScalarTypeToUnsignedChar_47(native);
	}
	 public string GetDataScalarTypeAsString() {

		IntPtr native = this.GetNativePointer();
		if (native == IntPtr.Zero)
		{
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		// Marshal.PtrToStringAnsi copies the characters into a new managed string, so the returned
		// value does not follow later native changes. A zero pointer yields null rather than an
		// exception.
		IntPtr __Result = GetDataScalarTypeAsString_48(native);
		return Marshal.PtrToStringAnsi(__Result);
	}
	/// <summary>
	/// Every setter and the getter above test this stored pointer against zero. They work only
	/// after this constructor or the IntPtr one has supplied a non-zero pointer.
	/// </summary>
	public vtkImageGridSource() : base(false)	{
		try	{

			IntPtr instance = vtkImageGridSource_49();
			SetNativePointer(instance);
			Register(null);
		}
		finally	{
			if (!this.GetCppThisFlag()) {
				base.Dispose(true);
			}
		}
	}
	public vtkImageGridSource(bool donothing) : base(donothing)	{
	}
	public vtkImageGridSource(IntPtr native, bool bConst): base(native, bConst)	{
	}
	private void DeleteMe()	{
	}
	protected override void Dispose(bool b)
	{
		base.Dispose(b);
	}
}
}
