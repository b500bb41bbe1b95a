/*
 * Wraps a native key that stores a vtkObjectBase handle in a vtkInformation. Set reads arg1's
 * native pointer into a local and then passes it with this key's and info's handles. Get wraps the
 * returned pointer in a new vtkObjectBase, typed as the base class whatever the stored object is.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationObjectBaseKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationObjectBaseKey_GetClassName_7(m_instance));
		}
		public vtkInformationObjectBaseKey NewInstance()
		{
			return new vtkInformationObjectBaseKey(vtkInformationObjectBaseKey_NewInstance_42(m_instance),false);
		}
		public void Set(vtkInformation info,vtkObjectBase arg1)
		{
			// Reading the pointer before the call means a null arg1 throws here, and nothing is
			// sent to the native side.
			IntPtr cvf_arg1=arg1.GetNativePointer();
			vtkInformationObjectBaseKey_Set_60(m_instance,info.GetNativePointer(),cvf_arg1);
		}
		public vtkObjectBase Get(vtkInformation info)
		{
			return new vtkObjectBase(vtkInformationObjectBaseKey_Get_75(m_instance,info.GetNativePointer()),false);
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationObjectBaseKey_Has_104(m_instance,info.GetNativePointer());
		}
		public vtkInformationObjectBaseKey()
			:base(false)
		{
			// Construction is guarded: the base state is disposed if SetNativePointer throws.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationObjectBaseKey_vtkInformationObjectBaseKey_248());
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
		public vtkInformationObjectBaseKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationObjectBaseKey(IntPtr native,bool bConst)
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
