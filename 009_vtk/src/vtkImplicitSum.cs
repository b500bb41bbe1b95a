/*
 * Gives managed code a handle on a native implicit-sum object held in m_instance. Each public
 * instance method resolves that pointer through Module1.bel and throws ApplicationException if it
 * is null. Functions can be registered with or without a weight, reweighted, or all cleared in one
 * call, and the methods that take a function pass its native pointer rather than the managed
 * wrapper. EvaluateFunction passes a point straight to Module1.ben.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public class vtkImplicitSum : vtkImplicitFunction
	{
		public unsafe string GetClassName()
		{
			global::vtkImplicitSum* nativeThis = Module1.bel((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.vo((global::vtkObjectBase*)nativeThis)));
		}

		public unsafe vtkImplicitSum NewInstance()
		{
			global::vtkImplicitSum* nativeThis = Module1.bel((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkImplicitSum(new IntPtr((void*)Module1.bem(nativeThis)), false);
		}

		public static unsafe vtkImplicitSum SafeDownCast(vtkObject o)
		{
			// Two stages: Module1.wj must give a non-null pointer, which Module1.bel then turns
			// into the pointer for the new wrapper.
			global::vtkObject* nativeObject = Module1.wj((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (nativeObject == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkImplicitSum(new IntPtr((void*)Module1.bel((global::vtkObjectBase*)nativeObject)), false);
		}

		public unsafe double EvaluateFunction(double x, double y, double z)
		{
			global::vtkImplicitSum* nativeThis = Module1.bel((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Module1.ben(nativeThis, x, y, z);
		}

		public unsafe void AddFunction(vtkImplicitFunction @in)
		{
			// The function argument is checked before this instance, so a bad argument throws
			// before the native sum is touched.
			global::vtkImplicitFunction* nativeFunction = Module1.asx((global::vtkObjectBase*)((vtkObjectBase)@in).GetNativePointer().ToPointer());
			if (nativeFunction == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkImplicitSum* nativeThis = Module1.bel((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.beo(nativeThis, nativeFunction);
		}

		/// <summary>
		/// Same as the one-argument overload except that weight is passed on as a third argument to
		/// the same Module1.beo routine.
		/// </summary>
		public unsafe void AddFunction(vtkImplicitFunction @in, double weight)
		{
			global::vtkImplicitFunction* nativeFunction = Module1.asx((global::vtkObjectBase*)((vtkObjectBase)@in).GetNativePointer().ToPointer());
			if (nativeFunction == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkImplicitSum* nativeThis = Module1.bel((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.beo(nativeThis, nativeFunction, weight);
		}

		/// <summary>
		/// Takes no argument; clearing happens in one native call through Module1.beq, with nothing
		/// removed on the managed side.
		/// </summary>
		public unsafe void RemoveAllFunctions()
		{
			global::vtkImplicitSum* nativeThis = Module1.bel((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.beq(nativeThis);
		}

		public unsafe void SetFunctionWeight(vtkImplicitFunction f, double weight)
		{
			// Identifies the function by its native pointer, so f must wrap the same native object
			// that was added for the weight to apply to it.
			global::vtkImplicitFunction* nativeFunction = Module1.asx((global::vtkObjectBase*)((vtkObjectBase)f).GetNativePointer().ToPointer());
			if (nativeFunction == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkImplicitSum* nativeThis = Module1.bel((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.ber(nativeThis, nativeFunction, weight);
		}

		public unsafe vtkImplicitSum() : base(false)
		{
			// succeeded only turns true once SetNativePointer returns, so a failure in Module1.bep
			// or in storing the pointer sends the finally block to base.Dispose(true).
			bool succeeded = false;
			try
			{
				((vtkObjectBase)this).SetNativePointer(new IntPtr((void*)Module1.bep()));
				succeeded = true;
			}
			finally
			{
				if (!succeeded)
				{
					base.Dispose(true);
				}
			}
		}

		public vtkImplicitSum(bool donothing) : base(donothing)
		{
		}

		public vtkImplicitSum(IntPtr native, bool bConst) : base(native, bConst)
		{
		}

		/// <summary>
		/// With disposing true, the base call sits in a finally block after an empty try; otherwise
		/// base.Dispose(false) runs directly.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				try
				{
				}
				finally
				{
					base.Dispose(true);
				}
			}
			else
			{
				base.Dispose(false);
			}
		}
	}
}
