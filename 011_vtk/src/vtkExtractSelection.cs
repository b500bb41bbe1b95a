/*
 * Wraps a native selection extractor whose address is stored in m_instance through
 * vtkExtractSelectionBase. Every instance method casts that address with Module1.akb and throws
 * ApplicationException on a zero result, then calls the matching native entry. The parameterless
 * constructor allocates the native object through akd. The IntPtr constructor wraps an existing
 * pointer and is used by NewInstance and SafeDownCast.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractSelection : vtkExtractSelectionBase
	{

		public new string GetClassName()
		{
			// A zero result means the address can't be used as this class, so the method throws
			// instead of calling qj.
			global::vtkExtractSelection* __native_ret1 = global::Module1.akb((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The pointer is marshalled as a zero-terminated ANSI string into a new managed
			// string.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractSelection NewInstance()
		{
			global::vtkExtractSelection* __native_ret1 = global::Module1.akb((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelection* __ret = global::Module1.akc(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractSelection __result0;
			// The pointer from akc becomes a new wrapper with bConst false.
			__result0 = new vtkExtractSelection(__ret1, false);
			return __result0;
		}

		public static new vtkExtractSelection SafeDownCast(vtkObject o)
		{
			// A null o throws NullReferenceException here. A zero py result throws
			// ApplicationException, while the akb result below is wrapped without a test.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelection* __native_ret1 = global::Module1.akb((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractSelection __result0;
			__result0 = new vtkExtractSelection(__ret, false);
			return __result0;
		}

		public vtkExtractSelection()
			: base(false)
		{
			// The flag turns true only once SetNativePointer has returned. On any earlier throw
			// the finally runs Dispose(true), and the exception still propagates to the caller.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.akd());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractSelection([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractSelection(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// With disposing true, the base is disposed from the finally and the method returns at
			// once. A false flag reaches base.Dispose(false) instead.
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
