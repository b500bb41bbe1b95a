/*
 * Wraps a native label hierarchy iterator, offering only its class name, a fresh instance of the
 * same kind, construction and disposal. Unlike the other wrappers here, it has no SafeDownCast.
 * Each method first downcasts m_instance and throws ApplicationException when that cast returns
 * null.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkLabelHierarchyIterator : vtkObject
	{
		public string GetClassName()
		{
			unsafe
			{
				global::vtkLabelHierarchyIterator * temp0 = Module1.DowncastTovtkLabelHierarchyIterator((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkLabelHierarchyIterator NewInstance()
		{
			unsafe
			{
				global::vtkLabelHierarchyIterator * temp0 = Module1.DowncastTovtkLabelHierarchyIterator((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				// Whatever pointer the native call returns is wrapped in a new managed object with
				// bConst false; this wrapper itself is left unchanged.
				global::vtkLabelHierarchyIterator * temp1 = Module1.Super_vtkLabelHierarchyIterator_NewInstance_01(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelHierarchyIterator(oc, false);
			}
		}
		public vtkLabelHierarchyIterator()
		 : base(false)
		{
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkLabelHierarchyIterator_New_19());
					base.SetNativePointer(pp);
				   Alloc = true;
				}
			}
			finally
			{
				// Alloc is false here only if allocation or SetNativePointer threw; Dispose(true)
				// then cleans up before the exception propagates.
				if (!Alloc)
			  {
					Dispose(true);
				}
			}
		}
		public vtkLabelHierarchyIterator([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		public vtkLabelHierarchyIterator(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkLabelHierarchyIterator_destructor() { return; }
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			if (disposing)
			{
				base.Dispose(true);
			}
			else
			{
				base.Dispose(false);
			}
		}
	}
}
