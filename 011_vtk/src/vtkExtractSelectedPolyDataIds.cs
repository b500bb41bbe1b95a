/*
 * Wraps a native poly-data algorithm object whose address sits in m_instance, inherited through
 * vtkPolyDataAlgorithm. Every instance call first casts that address with Module1.ajs and throws
 * ApplicationException on a zero result, so nothing reaches the native side through a zero
 * pointer. Wrappers come either from the parameterless constructor, which allocates through aju,
 * or from the IntPtr constructor; NewInstance and SafeDownCast use the IntPtr constructor to wrap
 * pointers they already hold.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractSelectedPolyDataIds : vtkPolyDataAlgorithm
	{

		public new string GetClassName()
		{
			// The cast is made again on every call instead of being stored, so each method checks
			// the current m_instance for itself.
			global::vtkExtractSelectedPolyDataIds* __native_ret1 = global::Module1.ajs((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The native string is copied into a managed string by reading ANSI characters up to
			// the terminating zero.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractSelectedPolyDataIds NewInstance()
		{
			global::vtkExtractSelectedPolyDataIds* __native_ret1 = global::Module1.ajs((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelectedPolyDataIds* __ret = global::Module1.ajt(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractSelectedPolyDataIds __result0;
			// The object from ajt is wrapped with bConst false, so it is handled like one created
			// by SafeDownCast.
			__result0 = new vtkExtractSelectedPolyDataIds(__ret1, false);
			return __result0;
		}

		public static new vtkExtractSelectedPolyDataIds SafeDownCast(vtkObject o)
		{
			// A null o fails in GetNativePointer with NullReferenceException. A zero from py
			// throws, but the ajs result on the next line is wrapped without a test.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelectedPolyDataIds* __native_ret1 = global::Module1.ajs((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractSelectedPolyDataIds __result0;
			__result0 = new vtkExtractSelectedPolyDataIds(__ret, false);
			return __result0;
		}

		public vtkExtractSelectedPolyDataIds()
			: base(false)
		{
			// If allocation or SetNativePointer throws, the flag stays false and Dispose(true)
			// runs in the finally before the exception moves on.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.aju());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractSelectedPolyDataIds([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractSelectedPolyDataIds(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// With disposing true, base.Dispose(true) runs from the finally and the method
			// returns. Otherwise it falls through to base.Dispose(false), so the base is released
			// once on either path.
			if (disposing)
			{

				try
				{
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			base.Dispose(false);
		}
	}
}
