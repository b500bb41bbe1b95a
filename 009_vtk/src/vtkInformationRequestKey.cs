/*
 * Wraps a native key that carries no value. Set takes only the vtkInformation, and Has returns the
 * native int unchanged.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationRequestKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationRequestKey_GetClassName_5(m_instance));
		}
		public vtkInformationRequestKey NewInstance()
		{
			return new vtkInformationRequestKey(vtkInformationRequestKey_NewInstance_34(m_instance),false);
		}
		public void Set(vtkInformation info)
		{
			// info must be non-null, because its native pointer is read for the call.
			vtkInformationRequestKey_Set_34(m_instance,info.GetNativePointer());
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationRequestKey_Has_187(m_instance,info.GetNativePointer());
		}
		public vtkInformationRequestKey()
			:base(false)
		{
			// _doCMExists turns true only after SetNativePointer returns; otherwise the finally
			// disposes the base.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationRequestKey_vtkInformationRequestKey_249());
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
		public vtkInformationRequestKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationRequestKey(IntPtr native,bool bConst)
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
