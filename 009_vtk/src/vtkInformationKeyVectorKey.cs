/*
 * Wraps a native key that keeps a list of other vtkInformationKey handles inside a vtkInformation.
 * Append, AppendUnique and RemoveItem send the target information and the key value as native
 * pointers, while Length and Has return ints. Any vtkInformationKey subclass, such as the integer
 * or string key wrappers, can be passed as the value, because only its native pointer crosses.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationKeyVectorKey : vtkInformationKey
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationKeyVectorKey_GetClassName_46(m_instance));
		}
		public vtkInformationKeyVectorKey NewInstance()
		{
			return new vtkInformationKeyVectorKey(vtkInformationKeyVectorKey_NewInstance_62(m_instance),false);
		}
		public void Append(vtkInformation info,vtkInformationKey value)
		{
			// value is dereferenced for its pointer, so a null key throws here before the native
			// call.
			vtkInformationKeyVectorKey_Append_58(m_instance,info.GetNativePointer(),value.GetNativePointer());
		}
		public void AppendUnique(vtkInformation info,vtkInformationKey value)
		{
			// This differs from Append only in the native entry point it calls; this side does no
			// duplicate check.
			vtkInformationKeyVectorKey_AppendUnique_58(m_instance,info.GetNativePointer(),value.GetNativePointer());
		}
		public void RemoveItem(vtkInformation info,vtkInformationKey value)
		{
			// RemoveItem takes the same pointer pair as Append, so the key must be the same native
			// object to match.
			vtkInformationKeyVectorKey_RemoveItem_58(m_instance,info.GetNativePointer(),value.GetNativePointer());
		}
		public int Length(vtkInformation info)
		{
			return vtkInformationKeyVectorKey_Length_30(m_instance,info.GetNativePointer());
		}
		public int Has(vtkInformation info)
		{
			return vtkInformationKeyVectorKey_Has_200(m_instance,info.GetNativePointer());
		}
		public vtkInformationKeyVectorKey()
			:base(false)
		{
			// If SetNativePointer throws, the finally disposes the base because _doCMExists was
			// never set.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationKeyVectorKey_vtkInformationKeyVectorKey_250());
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
		public vtkInformationKeyVectorKey(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationKeyVectorKey(IntPtr native,bool bConst)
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
