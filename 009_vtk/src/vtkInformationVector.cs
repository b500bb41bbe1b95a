/*
 * Wraps a native indexed collection of vtkInformation objects. Entries can be counted, resized,
 * set and read by int index, added or removed by handle, and copied from another vector. Indices
 * reach the native calls unchecked, so bounds are left to the native side. Each returned pointer
 * is wrapped in a new managed object with bConst false.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkInformationVector : vtkObject
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkInformationVector_GetClassName_17(m_instance));
		}
		public vtkInformationVector NewInstance()
		{
			return new vtkInformationVector(vtkInformationVector_NewInstance_55(m_instance),false);
		}
		public static vtkInformationVector SafeDownCast(vtkObject o)
		{
			// o is dereferenced directly, so a null throws. Otherwise the native result is always
			// wrapped in a new vtkInformationVector.
			return new vtkInformationVector(vtkInformationVector_SafeDownCast_5(o.GetNativePointer()),false);
		}
		public int GetNumberOfInformationObjects()
		{
			// The count is not cached, so every call asks the native side again.
			return vtkInformationVector_GetNumberOfInformationObjects_7(m_instance);
		}
		public void SetNumberOfInformationObjects(int n)
		{
			vtkInformationVector_SetNumberOfInformationObjects_119(m_instance,n);
		}
		public void SetInformationObject(int index,vtkInformation info)
		{
			// info is dereferenced for its pointer, so a null info throws before the slot is
			// touched.
			vtkInformationVector_SetInformationObject_37(m_instance,index,info.GetNativePointer());
		}
		public vtkInformation GetInformationObject(int index)
		{
			// Each call builds a new vtkInformation wrapper, so fetching the same index twice
			// yields two distinct managed objects.
			return new vtkInformation(vtkInformationVector_GetInformationObject_48(m_instance,index),false);
		}
		public void Append(vtkInformation info)
		{
			vtkInformationVector_Append_31(m_instance,info.GetNativePointer());
		}
		public void Remove(vtkInformation info)
		{
			vtkInformationVector_Remove_31(m_instance,info.GetNativePointer());
		}
		public void Copy(vtkInformationVector from,int deep)
		{
			// deep is an int passed unchanged; from must be non-null, because its native pointer
			// is read first.
			vtkInformationVector_Copy_162(m_instance,from.GetNativePointer(),deep);
		}
		public vtkInformationVector()
			:base(false)
		{
			// If SetNativePointer throws, _doCMExists stays false and the finally disposes the
			// base state.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkInformationVector_vtkInformationVector_236());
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
		public vtkInformationVector(bool donothing)
			:base(donothing)
		{
		}
		public vtkInformationVector(IntPtr native,bool bConst)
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
					// _dispose is empty, so the disposing path amounts to base.Dispose(true) in
					// the finally.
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
