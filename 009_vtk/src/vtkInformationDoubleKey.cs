/*
 * Wraps a native key that holds one double per vtkInformation. Set writes the value, Get reads it
 * back and Has returns the native int unchanged; the double crosses by value, so nothing here
 * needs freeing.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationDoubleKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationDoubleKey_GetClassName_50(m_instance));
		}
		public vtkInformationDoubleKey NewInstance()
		{
			return new vtkInformationDoubleKey(vtkInformationDoubleKey_NewInstance_64(m_instance),false);
		}
		public void Set(vtkInformation info,double arg1)
		{
			vtkInformationDoubleKey_Set_151(m_instance,info.GetNativePointer(),arg1);
		}
		public double Get(vtkInformation info)
		{
			// The double comes straight from the native call, and nothing on this side tells a
			// missing entry apart from a stored value.
			return vtkInformationDoubleKey_Get_46(m_instance,info.GetNativePointer());
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationDoubleKey_Has_151(m_instance,info.GetNativePointer());
		}
		public vtkInformationDoubleKey()
			:base(false)
		{
			// _doCMExists is set only after SetNativePointer succeeds, so a failed construction is
			// disposed in the finally.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationDoubleKey_vtkInformationDoubleKey_252());
				_doCMExists=true;
			}
			finally
			{
				if(!_doCMExists)
				{
					base.Dispose(true);
				}
			}
		}
		public vtkInformationDoubleKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationDoubleKey(IntPtr native,bool bConst)
			:base(native,bConst)
		{
		}
		private void _dispose()
		{
		}
		protected override void Dispose(bool disposing)
		{
			if(disposing)
			{
				try
				{
					_dispose();
					return;
				}
				finally
				{
					base.Dispose(true);
				}
			}
			base.Dispose(false);
		}		
	}
}
