/*
 * Wraps a native selection-extraction object in a managed class built on vtkExtractSelectionBase,
 * with the native address held in the inherited m_instance. Each instance method casts that
 * address through Module1.ajp and throws ApplicationException when the cast yields zero, then
 * makes its one native call. The parameterless constructor allocates a fresh native object, while
 * the IntPtr constructor only hands an existing pointer to the base; NewInstance and SafeDownCast
 * wrap their results through it.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractSelectedLocations : vtkExtractSelectionBase
	{

		public new string GetClassName()
		{
			// The cast is tested before use, so a wrapper whose address is zero fails here with an
			// exception instead of handing a zero pointer to the next call.
			global::vtkExtractSelectedLocations* __native_ret1 = global::Module1.ajp((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The returned pointer is read as a null-terminated ANSI string, which yields a new
			// managed string.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractSelectedLocations NewInstance()
		{
			global::vtkExtractSelectedLocations* __native_ret1 = global::Module1.ajp((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelectedLocations* __ret = global::Module1.ajq(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractSelectedLocations __result0;
			// The new wrapper gets bConst false, the same as in SafeDownCast.
			__result0 = new vtkExtractSelectedLocations(__ret1, false);
			return __result0;
		}

		public static new vtkExtractSelectedLocations SafeDownCast(vtkObject o)
		{
			// A null o throws NullReferenceException at GetNativePointer before any native call is
			// made. Only this first cast is tested for zero; the result of ajp below is wrapped as
			// it comes back.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelectedLocations* __native_ret1 = global::Module1.ajp((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractSelectedLocations __result0;
			__result0 = new vtkExtractSelectedLocations(__ret, false);
			return __result0;
		}

		public vtkExtractSelectedLocations()
			: base(false)
		{
			// The flag turns true only after SetNativePointer returns. If ajr or SetNativePointer
			// throws, the finally block calls Dispose(true) on the partly built wrapper before the
			// exception leaves the constructor.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.ajr());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractSelectedLocations([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractSelectedLocations(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// Each path makes exactly one base.Dispose call and passes on the flag it received.
			// The finally ensures base.Dispose(true) runs even if code in the try throws.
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
