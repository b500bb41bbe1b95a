/*
 * Wraps a native key that holds one int per vtkInformation; vtkHierarchicalDataSet.LEVEL returns
 * an instance of this type. Set, Get and Has each forward this key's handle plus the information's
 * handle, and the int crosses by value.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationIntegerKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationIntegerKey_GetClassName_67(m_instance));
		}
		public vtkInformationIntegerKey NewInstance()
		{
			return new vtkInformationIntegerKey(vtkInformationIntegerKey_NewInstance_39(m_instance),false);
		}
		public void Set(vtkInformation info,int arg1)
		{
			vtkInformationIntegerKey_Set_138(m_instance,info.GetNativePointer(),arg1);
		}
		public int Get(vtkInformation info)
		{
			// The native int is returned directly, and nothing here checks Has first.
			return vtkInformationIntegerKey_Get_44(m_instance,info.GetNativePointer());
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationIntegerKey_Has_152(m_instance,info.GetNativePointer());
		}
		public vtkInformationIntegerKey()
			:base(false)
		{
			// _doCMExists is set only after SetNativePointer returns, which lets the finally
			// detect a failed construction and dispose the base.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationIntegerKey_vtkInformationIntegerKey_244());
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
		public vtkInformationIntegerKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationIntegerKey(IntPtr native,bool bConst)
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
