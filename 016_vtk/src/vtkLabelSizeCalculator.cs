/*
 * Wraps a native label size calculator filter for managed use, offering its class name, a fresh
 * instance, a downcast from a general object and lifetime management. Every instance method
 * reaches the native object through vtkLabelSizeCalculator_Downcast on m_instance and throws
 * ApplicationException when that call returns null.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkLabelSizeCalculator : vtkPassInputTypeAlgorithm
	{
		public string GetClassName()
		{
			unsafe
			{
				global::vtkLabelSizeCalculator * temp0 = Module1.vtkLabelSizeCalculator_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				// The ANSI conversion copies the name into a managed string, and a zero pointer
				// yields null rather than an exception.
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkLabelSizeCalculator NewInstance()
		{
			unsafe
			{
				global::vtkLabelSizeCalculator * temp0 = Module1.vtkLabelSizeCalculator_Downcast((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelSizeCalculator * temp1 = Module1.vtkLabelSizeCalculator_NewInstance(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelSizeCalculator(oc, false);
			}
		}
		public static vtkLabelSizeCalculator SafeDownCast(vtkObject o)
		{
			unsafe
			{
				// A null o throws NullReferenceException at GetNativePointer and a failed generic
				// cast throws ApplicationException, while the result of the second, type-specific
				// cast is wrapped as it is.
				global::vtkObject * temp0 = Module1.vtkObject_SafeDownCast_01((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelSizeCalculator * temp1 = Module1.vtkLabelSizeCalculator_Downcast((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelSizeCalculator(oc, false);
			}
		}
		public vtkLabelSizeCalculator()
		 : base(false)
		{
			// Stays false until SetNativePointer has taken the newly allocated pointer, so the
			// finally block knows whether to dispose.
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkLabelSizeCalculator_New());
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
		public vtkLabelSizeCalculator([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		/// <summary>
		/// Wraps an existing native pointer without allocating; the base receives both arguments
		/// unchanged.
		/// </summary>
		public vtkLabelSizeCalculator(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkLabelSizeCalculator_destructor() { return; }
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
