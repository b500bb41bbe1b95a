/*
 * Exposes a native implicit-boolean object to managed code through the inherited m_instance
 * pointer. Each public instance method resolves that pointer with Module1.bdo, throws
 * ApplicationException if the result is null, and then hands the work to Module1 routines, so the
 * wrapper holds no state of its own. Functions are added and removed by passing their native
 * pointers. GetFunction returns a fresh collection wrapper, and the operation mode is set by four
 * parameterless calls and read back as text.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public class vtkImplicitBoolean : vtkImplicitFunction
	{
		public unsafe string GetClassName()
		{
			// m_instance is resolved again on every call rather than cached, and a null result
			// stops the method before any other native routine runs.
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// Marshal.PtrToStringAnsi copies the native ANSI text into a new managed string, so
			// later changes to the native buffer don't affect it; a zero pointer gives null.
			return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.vo((global::vtkObjectBase*)nativeThis)));
		}

		public unsafe vtkImplicitBoolean NewInstance()
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// The result wraps a different native object from Module1.bdp, not this one, and
			// passes false as bConst.
			return new vtkImplicitBoolean(new IntPtr((void*)Module1.bdp(nativeThis)), false);
		}

		public static unsafe vtkImplicitBoolean SafeDownCast(vtkObject o)
		{
			// The argument's native pointer goes through Module1.wj first, and only a non-null
			// result is handed to Module1.bdo for the returned wrapper.
			global::vtkObject* nativeObject = Module1.wj((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (nativeObject == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkImplicitBoolean(new IntPtr((void*)Module1.bdo((global::vtkObjectBase*)nativeObject)), false);
		}

		public unsafe double EvaluateFunction(double x, double y, double z)
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Module1.bdq(nativeThis, x, y, z);
		}

		public unsafe void AddFunction(vtkImplicitFunction @in)
		{
			// The argument is resolved before this instance, so a function that fails its check
			// throws before anything reaches this object; RemoveFunction keeps the same order.
			global::vtkImplicitFunction* nativeFunction = Module1.asx((global::vtkObjectBase*)((vtkObjectBase)@in).GetNativePointer().ToPointer());
			if (nativeFunction == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bdy(nativeThis, nativeFunction);
		}

		public unsafe void RemoveFunction(vtkImplicitFunction @in)
		{
			global::vtkImplicitFunction* nativeFunction = Module1.asx((global::vtkObjectBase*)((vtkObjectBase)@in).GetNativePointer().ToPointer());
			if (nativeFunction == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bdz(nativeThis, nativeFunction);
		}

		public unsafe vtkImplicitFunctionCollection GetFunction()
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// A new vtkImplicitFunctionCollection wrapper is built on every call, so two calls
			// give distinct managed objects even when they wrap the same pointer.
			return new vtkImplicitFunctionCollection(new IntPtr((void*)Module1.bdr(nativeThis)), false);
		}

		/// <summary>
		/// The four SetOperationTypeTo methods take no arguments and store nothing in the wrapper;
		/// the chosen mode exists only in the native object.
		/// </summary>
		public unsafe void SetOperationTypeToUnion()
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bds(nativeThis);
		}

		public unsafe void SetOperationTypeToIntersection()
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bdt(nativeThis);
		}

		public unsafe void SetOperationTypeToDifference()
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bdu(nativeThis);
		}

		public unsafe void SetOperationTypeToUnionOfMagnitudes()
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bdv(nativeThis);
		}

		public unsafe string GetOperationTypeAsString()
		{
			global::vtkImplicitBoolean* nativeThis = Module1.bdo((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.bdw(nativeThis)));
		}

		public unsafe vtkImplicitBoolean() : base(false)
		{
			// If Module1.bdx or SetNativePointer throws, succeeded stays false, and the finally
			// block calls base.Dispose(true) to release the half-built wrapper before the
			// exception propagates.
			bool succeeded = false;
			try
			{
				((vtkObjectBase)this).SetNativePointer(new IntPtr((void*)Module1.bdx()));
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

		public vtkImplicitBoolean(bool donothing) : base(donothing)
		{
		}

		/// <summary>
		/// Adopts an existing native pointer; NewInstance and SafeDownCast use this with bConst
		/// false.
		/// </summary>
		public vtkImplicitBoolean(IntPtr native, bool bConst) : base(native, bConst)
		{
		}

		protected override void Dispose(bool disposing)
		{
			// Both branches pass the disposing flag on to base.Dispose, since the class has
			// nothing of its own to release; in the true branch, the finally block makes the base
			// call run whatever the try body does.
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
