/*
 * Wraps a native exporter object for managed callers. The native pointer is kept in m_instance,
 * and each method first downcasts it to the exporter type through Module1. If that cast returns
 * null, the method throws ApplicationException; otherwise it forwards the call and turns the
 * result into a managed string or wrapper. The parameterless constructor allocates the native
 * object, while the other two constructors only pass their arguments to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkIVExporter : vtkExporter
	{
		public string GetClassName()
		{
			unsafe
			{
				global::vtkIVExporter * temp0 = Module1.DowncastTovtkIVExporter((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				// PtrToStringAnsi copies the native characters up to the first zero byte into a
				// new managed string; the native buffer itself is not released here.
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkIVExporter NewInstance()
		{
			unsafe
			{
				global::vtkIVExporter * temp0 = Module1.DowncastTovtkIVExporter((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkIVExporter * temp1 = Module1.Super_vtkIVExporter_NewInstance_01(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				// The pointer returned by Module1 goes into a new, separate managed wrapper built
				// with bConst false; this wrapper is left as it was.
				return new vtkIVExporter(oc, false);
			}
		}
		public static vtkIVExporter SafeDownCast(vtkObject o)
		{
			unsafe
			{
				global::vtkObject * temp0 = Module1.vtkObject_SafeDownCast_01((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkIVExporter * temp1 = Module1.DowncastTovtkIVExporter((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkIVExporter(oc, false);
			}
		}
		public vtkIVExporter()
		 : base(false)
		{
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkIVExporter_New_07());
					base.SetNativePointer(pp);
				   Alloc = true;
				}
			}
			finally
			{
				// Alloc is still false only when allocation or SetNativePointer threw, so the
				// half-built wrapper is disposed here and the exception then carries on to the
				// caller.
				if (!Alloc)
			  {
					Dispose(true);
				}
			}
		}
		public vtkIVExporter([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		public vtkIVExporter(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkIVExporter_destructor() { return; }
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
