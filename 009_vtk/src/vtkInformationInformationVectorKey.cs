/*
 * Wraps a native key that attaches a vtkInformationVector to a vtkInformation. Set sends both
 * handles to the native call. Get wraps the returned pointer in a new vtkInformationVector with
 * bConst false, so the vector's index and append members can be used on the result.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationInformationVectorKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationInformationVectorKey_GetClassName_33(m_instance));
		}
		public vtkInformationInformationVectorKey NewInstance()
		{
			return new vtkInformationInformationVectorKey(vtkInformationInformationVectorKey_NewInstance_30(m_instance),false);
		}
		public void Set(vtkInformation info,vtkInformationVector arg1)
		{
			// arg1 must be non-null, because its native pointer is read before the call.
			vtkInformationInformationVectorKey_Set_20(m_instance,info.GetNativePointer(),arg1.GetNativePointer());
		}
		public vtkInformationVector Get(vtkInformation info)
		{
			return new vtkInformationVector(vtkInformationInformationVectorKey_Get_41(m_instance,info.GetNativePointer()),false);
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationInformationVectorKey_Has_139(m_instance,info.GetNativePointer());
		}
		public vtkInformationInformationVectorKey()
			:base(false)
		{
			// Construction is guarded: the base state is disposed in the finally when
			// SetNativePointer throws.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationInformationVectorKey_vtkInformationInformationVectorKey_242());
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
		public vtkInformationInformationVectorKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationInformationVectorKey(IntPtr native,bool bConst)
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
					// _dispose is empty, so the disposing path only forwards to base.Dispose(true)
					// through the finally.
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
