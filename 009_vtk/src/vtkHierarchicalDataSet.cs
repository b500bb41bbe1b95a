/*
 * Wraps a native hierarchical data set handle, held in m_instance, and forwards each call to a
 * native entry point with that handle as the first argument. Levels and data sets are addressed by
 * unsigned (level, id) pairs that are passed straight through, with no range checks on this side.
 * Getters wrap each returned pointer in a new wrapper with bConst false, so two calls yield two
 * distinct managed objects.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
	public partial class vtkHierarchicalDataSet : vtkCompositeDataSet
	{
		public string GetClassName()
		{
			return Marshal.PtrToStringAnsi(vtkHierarchicalDataSet_GetClassName_90(m_instance));
		}
		public vtkHierarchicalDataSet NewInstance()
		{
			return new vtkHierarchicalDataSet(vtkHierarchicalDataSet_NewInstance_90(m_instance),false);
		}
		public static vtkHierarchicalDataSet SafeDownCast(vtkObject o)
		{
			// GetNativePointer is called on o directly, so a null o throws. Otherwise the result
			// is always a new wrapper, whatever pointer comes back.
			return new vtkHierarchicalDataSet(vtkHierarchicalDataSet_SafeDownCast_30(o.GetNativePointer()),false);
		}
		public void SetNumberOfLevels(uint numLevels)
		{
			vtkHierarchicalDataSet_SetNumberOfLevels_92(m_instance,numLevels);
		}
		public uint GetNumberOfLevels()
		{
			return vtkHierarchicalDataSet_GetNumberOfLevels_64(m_instance);
		}
		public void SetNumberOfDataSets(uint level,uint numDataSets)
		{
			vtkHierarchicalDataSet_SetNumberOfDataSets_159(m_instance,level,numDataSets);
		}
		public uint GetNumberOfDataSets(uint level)
		{
			return vtkHierarchicalDataSet_GetNumberOfDataSets_88(m_instance,level);
		}
		public void InitializeNode(uint level,uint id)
		{
			vtkHierarchicalDataSet_InitializeNode_158(m_instance,level,id);
		}
		public void SetDataSet(uint level,uint id,vtkDataObject dataSet)
		{
			// A null dataSet throws here while its native pointer is read, before the native call
			// is made.
			vtkHierarchicalDataSet_SetDataSet_200(m_instance,level,id,dataSet.GetNativePointer());
		}
		public vtkDataObject GetDataSet(uint level,uint id)
		{
			return new vtkDataObject(vtkHierarchicalDataSet_GetDataSet_213(m_instance,level,id),false);
		}
		public void SetHierarchicalDataInformation(vtkHierarchicalDataInformation info)
		{
			vtkHierarchicalDataSet_SetHierarchicalDataInformation_109(m_instance,info.GetNativePointer());
		}
		public static vtkInformationIntegerKey LEVEL()
		{
			// This is static and needs no instance; every call wraps the returned key pointer in a
			// new vtkInformationIntegerKey.
			return new vtkInformationIntegerKey(vtkHierarchicalDataSet_LEVEL_29(),false);
		}
		public vtkHierarchicalDataSet()
			:base(false)
		{
			// _doCMExists becomes true only once SetNativePointer returns. If that call throws,
			// the finally block releases the base state with Dispose(true) before the exception
			// propagates.
			bool _doCMExists=false;
			try
			{
				this.SetNativePointer(vtkHierarchicalDataSet_vtkHierarchicalDataSet_14());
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
		public vtkHierarchicalDataSet(bool donothing)
			:base(donothing)
		{
		}
		public vtkHierarchicalDataSet(IntPtr native,bool bConst)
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
				// The return inside try still runs the finally, so the disposing path calls
				// base.Dispose(true) once and never reaches the Dispose(false) below.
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
