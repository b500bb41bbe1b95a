/*
 * Wraps a native key tied to integer storage in a vtkInformation. The members here only query it
 * through Length and Has, and none of them sets or reads the values.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationIntegerPointerKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationIntegerPointerKey_GetClassName_87(m_instance));
		}
		public vtkInformationIntegerPointerKey NewInstance()
		{
			return new vtkInformationIntegerPointerKey(vtkInformationIntegerPointerKey_NewInstance_53(m_instance),false);
		}
		public int Length(vtkInformation info)
		{
			// Length is returned as the native int with no caching, so each call queries again.
			return vtkInformationIntegerPointerKey_Length_26(m_instance,info.GetNativePointer());
		}
		public int Has(vtkInformation info)
		{
			// The int result is passed through untouched rather than converted to bool.
			return vtkInformationIntegerPointerKey_Has_173(m_instance,info.GetNativePointer());
		}
		public vtkInformationIntegerPointerKey()
			:base(false)
		{
			// A throw from SetNativePointer leaves _doCMExists false, so the finally disposes the
			// base state.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationIntegerPointerKey_vtkInformationIntegerPointerKey_239());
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
		public vtkInformationIntegerPointerKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationIntegerPointerKey(IntPtr native,bool bConst)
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
