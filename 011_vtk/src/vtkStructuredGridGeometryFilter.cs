/*
 * Managed wrapper around a native VTK filter that takes a structured grid and produces poly data,
 * as its base class shows. Every method except the constructors, SafeDownCast and Dispose first
 * casts m_instance to this filter type through NativeMethods and throws ApplicationException when
 * that yields zero. SetExtent is the only setting; it passes index bounds straight to native code.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
	public class vtkStructuredGridGeometryFilter : vtkPolyDataAlgorithm
	{
		public string GetClassName()
		{
			IntPtr filter = NativeMethods.vtkStructuredGridGeometryFilter_SafeDownCast(m_instance);
			if (filter == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr intPtr = NativeMethods.vtkObjectBase_GetClassName(filter);
			return Marshal.PtrToStringAnsi(intPtr);
		}

		public vtkStructuredGridGeometryFilter NewInstance()
		{
			IntPtr filter = NativeMethods.vtkStructuredGridGeometryFilter_SafeDownCast(m_instance);
			if (filter == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStructuredGridGeometryFilter_NewInstance(filter);
			return new vtkStructuredGridGeometryFilter(native, bConst: false);
		}

		/// <summary>
		/// Casts the argument to vtkObject, throwing on a zero result, then to this filter type,
		/// and wraps that result with bConst false.
		/// </summary>
		public static vtkStructuredGridGeometryFilter SafeDownCast(vtkObject o)
		{
			IntPtr input = NativeMethods.vtkObject_SafeDownCast(o.GetNativePointer());
			if (input == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStructuredGridGeometryFilter_SafeDownCast(input);
			return new vtkStructuredGridGeometryFilter(native, bConst: false);
		}

		/// <summary>
		/// Passes the i, j and k index bounds as min/max pairs, e.g. (0, 4, 0, 4, 2, 2) for a range
		/// of five by five indices on one k layer. No ordering or range check is done here.
		/// </summary>
		public void SetExtent(int iMin, int iMax, int jMin, int jMax, int kMin, int kMax)
		{
			IntPtr filter = NativeMethods.vtkStructuredGridGeometryFilter_SafeDownCast(m_instance);
			if (filter == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStructuredGridGeometryFilter_SetExtent(filter, iMin, iMax, jMin, jMax, kMin, kMax);
		}

		/// <summary>
		/// If creation or SetNativePointer throws, the false flag makes the finally block call
		/// base.Dispose(true) before the exception propagates.
		/// </summary>
		public vtkStructuredGridGeometryFilter()
			: base(donothing: false)
		{
			bool flag = false;
			try
			{
				IntPtr native = NativeMethods.vtkStructuredGridGeometryFilter_New();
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

		public vtkStructuredGridGeometryFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkStructuredGridGeometryFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		/// <summary>
		/// Forwards the disposing flag to the base class unchanged.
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
