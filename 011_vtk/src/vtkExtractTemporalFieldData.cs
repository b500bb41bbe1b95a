/*
 * Wraps a native table-producing algorithm, built on vtkTableAlgorithm, that extracts temporal
 * field data. Each instance method re-casts m_instance with Module1.ake and throws
 * ApplicationException when the cast yields zero, then makes one native call. The parameterless
 * constructor allocates through akg, and a failure there disposes the wrapper. NewInstance and
 * SafeDownCast wrap pointers they already hold through the IntPtr constructor.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractTemporalFieldData : vtkTableAlgorithm
	{

		public new string GetClassName()
		{
			// Casting on each call means the check always applies to the address m_instance holds
			// at that moment.
			global::vtkExtractTemporalFieldData* __native_ret1 = global::Module1.ake((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The result is an ANSI, zero-terminated native string, copied into a managed string.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractTemporalFieldData NewInstance()
		{
			global::vtkExtractTemporalFieldData* __native_ret1 = global::Module1.ake((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractTemporalFieldData* __ret = global::Module1.akf(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractTemporalFieldData __result0;
			// The returned pointer is wrapped with bConst false.
			__result0 = new vtkExtractTemporalFieldData(__ret1, false);
			return __result0;
		}

		public static new vtkExtractTemporalFieldData SafeDownCast(vtkObject o)
		{
			// GetNativePointer on a null o throws NullReferenceException. Only the py cast is
			// tested for zero; the ake result on the next line is wrapped whether or not it is
			// zero.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractTemporalFieldData* __native_ret1 = global::Module1.ake((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractTemporalFieldData __result0;
			__result0 = new vtkExtractTemporalFieldData(__ret, false);
			return __result0;
		}

		public vtkExtractTemporalFieldData()
			: base(false)
		{
			// If akg or SetNativePointer throws, the flag is still false, so the finally calls
			// Dispose(true) before the exception leaves.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.akg());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractTemporalFieldData([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractTemporalFieldData(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// On either branch exactly one base.Dispose call runs, with the received flag. The
			// finally ensures it runs even if the try throws.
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
