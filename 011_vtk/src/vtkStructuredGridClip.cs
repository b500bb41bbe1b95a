/*
 * Managed wrapper around a native VTK structured-grid clip filter. Every method except the
 * constructors, SafeDownCast and Dispose first casts m_instance to the clip type through
 * NativeMethods, throwing ApplicationException if that yields zero. After the check it passes its
 * arguments to native code unchanged. The three extent methods set or reset the output whole
 * extent, but no getter for that extent is provided here.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
	public class vtkStructuredGridClip : vtkStructuredGridAlgorithm
	{
		public string GetClassName()
		{
			IntPtr clip = NativeMethods.vtkStructuredGridClip_SafeDownCast(m_instance);
			if (clip == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr intPtr = NativeMethods.vtkObjectBase_GetClassName(clip);
			return Marshal.PtrToStringAnsi(intPtr);
		}

		public vtkStructuredGridClip NewInstance()
		{
			IntPtr clip = NativeMethods.vtkStructuredGridClip_SafeDownCast(m_instance);
			if (clip == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStructuredGridClip_NewInstance(clip);
			return new vtkStructuredGridClip(native, bConst: false);
		}

		/// <summary>
		/// Casts the argument to vtkObject, throwing on a zero result, then to the clip type, and
		/// wraps that result with bConst false; a null argument throws NullReferenceException.
		/// </summary>
		public static vtkStructuredGridClip SafeDownCast(vtkObject o)
		{
			IntPtr input = NativeMethods.vtkObject_SafeDownCast(o.GetNativePointer());
			if (input == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStructuredGridClip_SafeDownCast(input);
			return new vtkStructuredGridClip(native, bConst: false);
		}

		/// <summary>
		/// Forwards the two integers named piece and numPieces to the two-argument native overload
		/// without any range check.
		/// </summary>
		public void SetOutputWholeExtent(int piece, int numPieces)
		{
			IntPtr clip = NativeMethods.vtkStructuredGridClip_SafeDownCast(m_instance);
			if (clip == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStructuredGridClip_SetOutputWholeExtent(clip, piece, numPieces);
		}

		/// <summary>
		/// Passes six bounds as min/max pairs per axis in x, y, z order, e.g. (0, 9, 0, 9, 0, 0).
		/// This wrapper does not check that each min is at most its max.
		/// </summary>
		public void SetOutputWholeExtent(int minX, int maxX, int minY, int maxY, int minZ, int maxZ)
		{
			IntPtr clip = NativeMethods.vtkStructuredGridClip_SafeDownCast(m_instance);
			if (clip == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStructuredGridClip_SetOutputWholeExtent(clip, minX, maxX, minY, maxY, minZ, maxZ);
		}

		/// <summary>
		/// Takes no argument and calls the native reset, leaving the extent to whatever the native
		/// object uses after a reset.
		/// </summary>
		public void ResetOutputWholeExtent()
		{
			IntPtr clip = NativeMethods.vtkStructuredGridClip_SafeDownCast(m_instance);
			if (clip == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStructuredGridClip_ResetOutputWholeExtent(clip);
		}

		/// <summary>
		/// If creation or SetNativePointer throws, the false flag makes the finally block call
		/// base.Dispose(true) before the exception propagates.
		/// </summary>
		public vtkStructuredGridClip()
			: base(donothing: false)
		{
			bool flag = false;
			try
			{
				IntPtr native = NativeMethods.vtkStructuredGridClip_New();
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

		public vtkStructuredGridClip([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkStructuredGridClip(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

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
