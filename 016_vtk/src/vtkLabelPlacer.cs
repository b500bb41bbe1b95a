/*
 * Wraps a native label placer filter and adds two calls that switch the coordinate system of its
 * output between world and display. Each instance method downcasts m_instance, throws
 * ApplicationException on a null cast and then forwards to Module1. SafeDownCast here returns null
 * when the object is not a label placer, instead of wrapping whatever the second cast returns.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
	public class vtkLabelPlacer : vtkPolyDataAlgorithm
	{
		public string GetClassName()
		{
			unsafe
			{
				global::vtkLabelPlacer * temp0 = Module1.DowncastTovtkLabelPlacer((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				sbyte* temp1 = Module1.VTKGetClassNameFromvtkObject((global::vtkObjectBase *)temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return Marshal.PtrToStringAnsi(oc);
			}
		}
		public vtkLabelPlacer NewInstance()
		{
			unsafe
			{
				global::vtkLabelPlacer * temp0 = Module1.DowncastTovtkLabelPlacer((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelPlacer * temp1 = Module1.vtkLabelPlacer_NewInstance_20(temp0);
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelPlacer(oc, false);
			}
		}
		/// <summary>
		/// A null o throws NullReferenceException. A null generic cast throws ApplicationException.
		/// A null placer-specific cast result returns null; otherwise it is wrapped.
		/// </summary>
		public static vtkLabelPlacer SafeDownCast(vtkObject o)
		{
			unsafe
			{
				global::vtkObject * temp0 = Module1.vtkObject_SafeDownCast_01((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				global::vtkLabelPlacer * temp1 = Module1.DowncastTovtkLabelPlacer((global::vtkObjectBase *)temp0);
				if (temp1 == null)
				{
					return null;
				}
				System.IntPtr oc = new System.IntPtr((void*)temp1);
				return new vtkLabelPlacer(oc, false);
			}
		}
		/// <summary>
		/// This wrapper keeps no fields, so the effect of the call lives only in the native object
		/// and cannot be read back from the managed side here.
		/// </summary>
		public  void OutputCoordinateSystemWorld()
		{
			unsafe
			{
				global::vtkLabelPlacer * temp0 = Module1.DowncastTovtkLabelPlacer((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLabelPlacer_OutputCoordinateSystemWorld(temp0);
			}
		}
		/// <summary>
		/// Follows the same downcast-then-forward path as OutputCoordinateSystemWorld, only calling
		/// the display entry point.
		/// </summary>
		public  void OutputCoordinateSystemDisplay()
		{
			unsafe
			{
				global::vtkLabelPlacer * temp0 = Module1.DowncastTovtkLabelPlacer((global::vtkObjectBase *)m_instance.ToPointer());
				if (temp0 == null)
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				Module1.vtkLabelPlacer_OutputCoordinateSystemDisplay(temp0);
			}
		}
		public vtkLabelPlacer()
		 : base(false)
		{
			// Set only once SetNativePointer has stored the new native object; if either step
			// throws, the finally block disposes the wrapper.
			bool Alloc = false;
			try
			{
				unsafe
				{
					System.IntPtr pp = new System.IntPtr((void*)Module1.vtkLabelPlacer_New_21());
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
		public vtkLabelPlacer([MarshalAs(UnmanagedType.U1)] bool donothing)
		 : base(donothing)
		{
		}
		/// <summary>
		/// Used by NewInstance and SafeDownCast to wrap pointers returned from Module1; bConst goes
		/// to the base unchanged.
		/// </summary>
		public vtkLabelPlacer(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		 : base(native, bConst)
		{
		}
		private  void vtkLabelPlacer_destructor() { return; }
		/// <summary>
		/// Forwards the flag unchanged; this class adds no cleanup of its own.
		/// </summary>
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
