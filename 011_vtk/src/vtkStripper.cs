/*
 * Managed wrapper around a native VTK stripper filter. GetClassName and NewInstance first cast
 * m_instance to the stripper type and throw ApplicationException on a zero result. The class
 * exposes no settings of its own, only type queries, creation and disposal.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
	public class vtkStripper : vtkPolyDataAlgorithm
	{
		public string GetClassName()
		{
			IntPtr stripper = NativeMethods.vtkStripper_SafeDownCast(m_instance);
			if (stripper == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr intPtr = NativeMethods.vtkObjectBase_GetClassName(stripper);
			return Marshal.PtrToStringAnsi(intPtr);
		}

		public vtkStripper NewInstance()
		{
			IntPtr stripper = NativeMethods.vtkStripper_SafeDownCast(m_instance);
			if (stripper == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStripper_NewInstance(stripper);
			return new vtkStripper(native, bConst: false);
		}

		/// <summary>
		/// Casts the argument to vtkObject, throwing on a zero result, then to vtkStripper, and
		/// wraps that result with bConst false; a null argument throws NullReferenceException.
		/// </summary>
		public static vtkStripper SafeDownCast(vtkObject o)
		{
			IntPtr input = NativeMethods.vtkObject_SafeDownCast(o.GetNativePointer());
			if (input == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStripper_SafeDownCast(input);
			return new vtkStripper(native, bConst: false);
		}

		/// <summary>
		/// Creates the native object; if creation or SetNativePointer throws, the false flag makes
		/// the finally block call base.Dispose(true).
		/// </summary>
		public vtkStripper()
			: base(donothing: false)
		{
			bool flag = false;
			try
			{
				IntPtr native = NativeMethods.vtkStripper_New();
				SetNativePointer(native);
				flag = true;
			}
			finally
			{
				if (!flag)
				{
					base.Dispose(true);
				}
			}
		}

		public vtkStripper([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkStripper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		/// <summary>
		/// Passes the disposing flag to the base class unchanged.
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
