/*
 * Wraps a native information key that stores a data object inside a vtkInformation. Set, Get and
 * Has each pass this key's handle and the target information's handle to the native side. Get
 * wraps whatever pointer comes back in a new vtkDataObject, so each call yields a distinct managed
 * object.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationDataObjectKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationDataObjectKey_GetClassName_12(m_instance));
		}
		public vtkInformationDataObjectKey NewInstance()
		{
			return new vtkInformationDataObjectKey(vtkInformationDataObjectKey_NewInstance_38(m_instance),false);
		}
		public void Set(vtkInformation info,vtkDataObject arg1)
		{
			// Both info and arg1 are dereferenced for their native pointers, so a null for either
			// throws before anything is stored.
			vtkInformationDataObjectKey_Set_24(m_instance,info.GetNativePointer(),arg1.GetNativePointer());
		}
		public vtkDataObject Get(vtkInformation info)
		{
			return new vtkDataObject(vtkInformationDataObjectKey_Get_45(m_instance,info.GetNativePointer()),false);
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationDataObjectKey_Has_143(m_instance,info.GetNativePointer());
		}
		public vtkInformationDataObjectKey()
			:base(false)
		{
			// If SetNativePointer throws, _doCMExists stays false and the finally disposes the
			// base state.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationDataObjectKey_vtkInformationDataObjectKey_236());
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
		public vtkInformationDataObjectKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationDataObjectKey(IntPtr native,bool bConst)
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
