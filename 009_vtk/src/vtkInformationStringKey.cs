/*
 * Wraps a native key that stores a string in a vtkInformation, converting between managed strings
 * and ANSI C strings at the boundary. Set copies the text into unmanaged memory for that one call
 * only. Get converts the returned pointer back into a new managed string.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationStringKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationStringKey_GetClassName_17(m_instance));
		}
		public vtkInformationStringKey NewInstance()
		{
			return new vtkInformationStringKey(vtkInformationStringKey_NewInstance_33(m_instance),false);
		}
		public void Set(vtkInformation info,string arg1)
		{
			// StringToHGlobalAnsi copies arg1 into unmanaged memory, and a null arg1 yields a zero
			// pointer.
			IntPtr cvf_arg1=Marshal.StringToHGlobalAnsi(arg1);
			vtkInformationStringKey_Set_1(m_instance,info.GetNativePointer(),cvf_arg1);
			// The buffer is freed as soon as the call returns, so the pointer is valid only during
			// vtkInformationStringKey_Set_1.
			Marshal.FreeHGlobal(cvf_arg1);
		}
		public string Get(vtkInformation info)
		{
			// PtrToStringAnsi copies the characters into a managed string and yields null for a
			// zero pointer.
			return Marshal.PtrToStringAnsi(vtkInformationStringKey_Get_40(m_instance,info.GetNativePointer()));
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationStringKey_Has_197(m_instance,info.GetNativePointer());
		}
		public vtkInformationStringKey()
			:base(false)
		{
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationStringKey_vtkInformationStringKey_247());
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
		public vtkInformationStringKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationStringKey(IntPtr native,bool bConst)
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
