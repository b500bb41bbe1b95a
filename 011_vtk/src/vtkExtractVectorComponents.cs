/*
 * Wraps a native vector-component extractor built on vtkDataSetAlgorithm. Its three getters return
 * the x, y and z outputs as vtkDataSet wrappers. Every method casts m_instance through Module1.aky
 * and throws ApplicationException on zero before calling into native code. The getters then wrap
 * whatever pointer alb, alc or ald returns in a new vtkDataSet with bConst false. The
 * parameterless constructor allocates through ala.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public unsafe class vtkExtractVectorComponents : vtkDataSetAlgorithm
	{

		public new string GetClassName()
		{
			// A zero cast throws here, before qj is called.
			global::vtkExtractVectorComponents* __native_ret1 = global::Module1.aky((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::System.IntPtr __ret1 = new global::System.IntPtr( global::Module1.qj((global::vtkObjectBase*)__native_ret1));
			// The ANSI zero-terminated native string is copied into a new managed string.
			return Marshal.PtrToStringAnsi(__ret1);
		}

		public new vtkExtractVectorComponents NewInstance()
		{
			global::vtkExtractVectorComponents* __native_ret1 = global::Module1.aky((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_ret1))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractVectorComponents* __ret = global::Module1.akz(__native_ret1);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkExtractVectorComponents __result0;
			// akz's result is wrapped with bConst false.
			__result0 = new vtkExtractVectorComponents(__ret1, false);
			return __result0;
		}

		public static new vtkExtractVectorComponents SafeDownCast(vtkObject o)
		{
			// A null o throws NullReferenceException at GetNativePointer. A zero py result throws,
			// while the aky result is wrapped without a test.
			global::vtkObject* __native_o = global::Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!(0 != (nint) __native_o))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			global::vtkExtractVectorComponents* __native_ret1 = global::Module1.aky((global::vtkObjectBase*)__native_o);
			global::System.IntPtr __ret = new global::System.IntPtr(__native_ret1);
			vtkExtractVectorComponents __result0;
			__result0 = new vtkExtractVectorComponents(__ret, false);
			return __result0;
		}

		public vtkDataSet GetVxComponent()
		{
			global::vtkExtractVectorComponents* __native_this = global::Module1.aky((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			// Only the receiver's cast is tested for zero. The pointer from alb is wrapped as it
			// comes back, as vtkDataSet and not as any more specific type.
			global::vtkDataSet* __ret = global::Module1.alb(__native_this);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkDataSet __result0;
			// A new wrapper is built on every call, so two calls return two distinct managed
			// objects, and comparing them by reference gives false.
			__result0 = new vtkDataSet(__ret1, false);
			return __result0;
		}

		public vtkDataSet GetVyComponent()
		{
			global::vtkExtractVectorComponents* __native_this = global::Module1.aky((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			// Same steps as GetVxComponent, but the pointer comes from alc.
			global::vtkDataSet* __ret = global::Module1.alc(__native_this);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkDataSet __result0;
			__result0 = new vtkDataSet(__ret1, false);
			return __result0;
		}

		public vtkDataSet GetVzComponent()
		{
			global::vtkExtractVectorComponents* __native_this = global::Module1.aky((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (!(0 != (nint) __native_this))
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			// Same steps again, with the pointer taken from ald.
			global::vtkDataSet* __ret = global::Module1.ald(__native_this);
			global::System.IntPtr __ret1 = new global::System.IntPtr(__ret);
			vtkDataSet __result0;
			__result0 = new vtkDataSet(__ret1, false);
			return __result0;
		}

		public vtkExtractVectorComponents()
			: base(false)
		{
			// If ala or SetNativePointer throws, the flag stays false and the finally calls
			// Dispose(true) before the exception propagates.
			bool __allocationSucceeded = false;
			try
			{

				global::System.IntPtr __ret = new global::System.IntPtr( global::Module1.ala());
				SetNativePointer(__ret);
				__allocationSucceeded = true;
			}
			finally
			{
				if (!__allocationSucceeded)
					Dispose(true);
			}
		}

		public vtkExtractVectorComponents([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		public vtkExtractVectorComponents(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		private void __RegisterGC()
		{
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			// With disposing true, the finally disposes the base and the method returns. Otherwise
			// base.Dispose(false) runs, so each path calls the base exactly once.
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
