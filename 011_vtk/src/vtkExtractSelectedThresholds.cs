/*
 * Wraps a native threshold-based selection extractor that derives from vtkExtractSelectionBase. It
 * follows the same steps as the sibling wrappers: cast m_instance with Module1.ajv, throw
 * ApplicationException on zero, then call the native entry. It also adds a static EvaluateValue
 * that needs no instance. That method casts both of its wrapper arguments to their native types
 * and passes them, with an index, to aka. The parameterless constructor allocates through ajz, and
 * the IntPtr constructor wraps an existing pointer.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractSelectedThresholds : vtkExtractSelectionBase
	{

		public new string GetClassName()
		{
			// A zero cast throws before qj is reached, so the string read below never comes from a
			// zero object pointer.
			global::vtkExtractSelectedThresholds* __native_ret1 = global::Module1.ajv((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The characters are read as ANSI and copied into a new managed string.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractSelectedThresholds NewInstance()
		{
			global::vtkExtractSelectedThresholds* __native_ret1 = global::Module1.ajv((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelectedThresholds* __ret = global::Module1.ajw(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractSelectedThresholds __result0;
			// NewInstance passes bConst false to the new wrapper, the same value SafeDownCast
			// uses.
			__result0 = new vtkExtractSelectedThresholds(__ret1, false);
			return __result0;
		}

		public static new vtkExtractSelectedThresholds SafeDownCast(vtkObject o)
		{
			// Only the cast of o is tested. The ajv result is wrapped even when it is zero, so a
			// caller gets a wrapper object back rather than an exception.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractSelectedThresholds* __native_ret1 = global::Module1.ajv((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractSelectedThresholds __result0;
			__result0 = new vtkExtractSelectedThresholds(__ret, false);
			return __result0;
		}

		/// <summary>
		/// Both arguments are checked before the native call. Each is cast to its native type, and
		/// a zero result throws, so aka only ever receives pointers that are not zero. A null
		/// scalars or lims throws NullReferenceException in GetNativePointer first. id passes
		/// through with no range check on the managed side, and aka's int result is returned
		/// unchanged.
		/// </summary>
		public static int EvaluateValue(vtkDataArray scalars, int id, vtkDoubleArray lims)
		{
			global::vtkDataArray* __native_scalars = global::Module1.ajx((global::vtkObjectBase*)((vtkObjectBase)scalars).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_scalars))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkDoubleArray* __native_lims = global::Module1.ajy((global::vtkObjectBase*)((vtkObjectBase)lims).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_lims))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			return global::Module1.aka(__native_scalars, id, __native_lims);
		}

		public vtkExtractSelectedThresholds()
			: base(false)
		{
			// The flag stays false if ajz or SetNativePointer throws, and in that case the finally
			// disposes the wrapper before the exception continues.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.ajz());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractSelectedThresholds([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractSelectedThresholds(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// The disposing flag picks which base call runs. The finally makes base.Dispose(true)
			// run even if the try block were to throw, and the return stops a second base call.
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
