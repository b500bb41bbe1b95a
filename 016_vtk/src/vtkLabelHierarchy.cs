/*
 * Wraps a native label hierarchy point set so managed code can read its class name, make a fresh
 * instance of the same kind and cast a general object down to it. Every instance method starts by
 * downcasting m_instance and throws ApplicationException when that cast gives null. A failed cast
 * therefore stops the call before any other native function runs.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkLabelHierarchy : vtkPointSet
	{
		public string GetClassName()
		{
			unsafe
			{
				global::vtkLabelHierarchy * temp0 = Module1.DowncastTovtkLabelHierarchy((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				// If the native name pointer is zero, PtrToStringAnsi returns null, so the caller
				// gets null rather than an exception.
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkLabelHierarchy NewInstance()
		{
			unsafe
			{
				global::vtkLabelHierarchy * temp0 = Module1.DowncastTovtkLabelHierarchy((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchy * temp1 = Module1.vtkLabelHierarchy_NewInstance_16(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelHierarchy(oc, false);
			}
		}
		public static vtkLabelHierarchy SafeDownCast(vtkObject o)
		{
			unsafe
			{
				global::vtkObject * temp0 = Module1.vtkObject_SafeDownCast_01((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelHierarchy * temp1 = Module1.DowncastTovtkLabelHierarchy((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelHierarchy(oc, false);
			}
		}
		public vtkLabelHierarchy()
		 : base(false)
		{
			// Set only after SetNativePointer returns, which is how the finally block tells a
			// failed allocation from a successful one.
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkLabelHierarchy_New_17());
					base.SetNativePointer(pp);
				   Alloc = true;
				}
			}
			finally
			{
				if (!Alloc)
			  {
					Dispose(true);
				}
			}
		}
		/// <summary>
		/// Creates the wrapper without allocating a native object here; the flag goes to the base
		/// unchanged.
		/// </summary>
		public vtkLabelHierarchy([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		public vtkLabelHierarchy(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkLabelHierarchy_destructor() { return; }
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
