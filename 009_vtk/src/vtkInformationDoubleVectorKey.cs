/*
 * Wraps a native key for a list of doubles held in a vtkInformation. The members here add values
 * one at a time and query the count and presence, and none of them reads the values back. Each
 * call forwards this key's handle together with the information's handle.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationDoubleVectorKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationDoubleVectorKey_GetClassName_49(m_instance));
		}
		public vtkInformationDoubleVectorKey NewInstance()
		{
			return new vtkInformationDoubleVectorKey(vtkInformationDoubleVectorKey_NewInstance_63(m_instance),false);
		}
		public void Append(vtkInformation info,double value)
		{
			// Each call passes a single double by value, so appending several values takes one
			// native call apiece.
			vtkInformationDoubleVectorKey_Append_105(m_instance,info.GetNativePointer(),value);
		}
		public int Length(vtkInformation info)
		{
			// No count is cached here, so every call asks the native side again.
			return vtkInformationDoubleVectorKey_Length_31(m_instance,info.GetNativePointer());
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationDoubleVectorKey_Has_157(m_instance,info.GetNativePointer());
		}
		public vtkInformationDoubleVectorKey()
			:base(false)
		{
			// If SetNativePointer throws, the finally disposes the base because _doCMExists is
			// still false.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationDoubleVectorKey_vtkInformationDoubleVectorKey_251());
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
		public vtkInformationDoubleVectorKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationDoubleVectorKey(IntPtr native,bool bConst)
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
