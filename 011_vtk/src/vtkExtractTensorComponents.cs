/*
 * Wraps a native tensor-component extractor, built on vtkDataSetAlgorithm, and exposes switches
 * that pick which scalar value it produces. Every method, including the six mode switches, first
 * casts m_instance with Module1.akh and throws ApplicationException when the result is zero. Only
 * after that check does it make its native call. The mode methods take no arguments and return
 * nothing, so any choice they make lives in native state that this wrapper cannot read back. The
 * parameterless constructor allocates through akq, and the IntPtr constructor wraps pointers for
 * NewInstance and SafeDownCast.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractTensorComponents : vtkDataSetAlgorithm
	{

		public new string GetClassName()
		{
			// This cast-and-test step comes first in every method here, so a zero address never
			// reaches a native entry.
			global::vtkExtractTensorComponents* __native_ret1 = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The native string is copied as ANSI characters into a new managed string.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractTensorComponents NewInstance()
		{
			global::vtkExtractTensorComponents* __native_ret1 = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractTensorComponents* __ret = global::Module1.aki(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractTensorComponents __result0;
			// The new native object from aki is wrapped with bConst false.
			__result0 = new vtkExtractTensorComponents(__ret1, false);
			return __result0;
		}

		public static new vtkExtractTensorComponents SafeDownCast(vtkObject o)
		{
			// A null o throws NullReferenceException in GetNativePointer. A zero py result throws,
			// but the akh result below is wrapped without a zero test.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractTensorComponents* __native_ret1 = global::Module1.akh((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractTensorComponents __result0;
			__result0 = new vtkExtractTensorComponents(__ret, false);
			return __result0;
		}

		/// <summary>
		/// Calls akk with no other argument. The six mode methods differ only in which Module1
		/// entry they call (akk through akp), and each returns nothing.
		/// </summary>
		public void SetScalarModeToComponent()
		{
			global::vtkExtractTensorComponents* __native_this = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::Module1.akk(__native_this);
		}

		/// <summary>
		/// The cast check runs again here, then akl is called with only the native pointer.
		/// </summary>
		public void SetScalarModeToEffectiveStress()
		{
			global::vtkExtractTensorComponents* __native_this = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::Module1.akl(__native_this);
		}

		/// <summary>
		/// Same steps as the other setters, ending in a call to akm.
		/// </summary>
		public void SetScalarModeToDeterminant()
		{
			global::vtkExtractTensorComponents* __native_this = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::Module1.akm(__native_this);
		}

		/// <summary>
		/// Although it takes the same form as the setters, this method returns void, so no value
		/// comes back to the caller; it ends in akn.
		/// </summary>
		public void ScalarIsComponent()
		{
			global::vtkExtractTensorComponents* __native_this = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::Module1.akn(__native_this);
		}

		/// <summary>
		/// Casts, tests for zero, and calls ako with no further arguments.
		/// </summary>
		public void ScalarIsEffectiveStress()
		{
			global::vtkExtractTensorComponents* __native_this = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::Module1.ako(__native_this);
		}

		/// <summary>
		/// Casts, tests for zero, and calls akp with no further arguments.
		/// </summary>
		public void ScalarIsDeterminant()
		{
			global::vtkExtractTensorComponents* __native_this = global::Module1.akh((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::Module1.akp(__native_this);
		}

		public vtkExtractTensorComponents()
			: base(false)
		{
			// If akq or SetNativePointer throws, the flag is still false, so Dispose(true) runs in
			// the finally before the exception continues.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.akq());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractTensorComponents([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractTensorComponents(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// The finally keeps base.Dispose(true) on the disposing path even if the try throws,
			// and the return stops a second base call.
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
