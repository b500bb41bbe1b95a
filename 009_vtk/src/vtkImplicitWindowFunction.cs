/*
 * Wraps a native implicit-window-function object held in m_instance. Each public instance method
 * resolves it through Module1.bew and throws ApplicationException if that gives null.
 * EvaluateFunction forwards a point to Module1.bey and returns its double. New native objects come
 * from Module1.bfb in the parameterless constructor, while NewInstance and SafeDownCast adopt
 * pointers through the IntPtr constructor.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public class vtkImplicitWindowFunction : vtkImplicitFunction
	{
		public unsafe string GetClassName()
		{
			global::vtkImplicitWindowFunction* nativeThis = Module1.bew((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.vo((global::vtkObjectBase*)nativeThis)));
		}

		public unsafe vtkImplicitWindowFunction NewInstance()
		{
			global::vtkImplicitWindowFunction* nativeThis = Module1.bew((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// Returns a wrapper around the native object from Module1.bex, which is separate from
			// this instance.
			return new vtkImplicitWindowFunction(new IntPtr((void*)Module1.bex(nativeThis)), false);
		}

		public static unsafe vtkImplicitWindowFunction SafeDownCast(vtkObject o)
		{
			global::vtkObject* nativeObject = Module1.wj((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (nativeObject == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// Only the Module1.wj result is null-checked here before it is passed to Module1.bew
			// and wrapped.
			return new vtkImplicitWindowFunction(new IntPtr((void*)Module1.bew((global::vtkObjectBase*)nativeObject)), false);
		}

		public unsafe double EvaluateFunction(double x, double y, double z)
		{
			global::vtkImplicitWindowFunction* nativeThis = Module1.bew((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Module1.bey(nativeThis, x, y, z);
		}

		public unsafe vtkImplicitWindowFunction() : base(false)
		{
			// The flag lets the finally block tell success from failure, so base.Dispose(true)
			// runs only when native creation or SetNativePointer threw.
			bool succeeded = false;
			try
			{
				((vtkObjectBase)this).SetNativePointer(new IntPtr((void*)Module1.bfb()));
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

		public vtkImplicitWindowFunction(bool donothing) : base(donothing)
		{
		}

		public vtkImplicitWindowFunction(IntPtr native, bool bConst) : base(native, bConst)
		{
		}

		/// <summary>
		/// No fields of its own to release; both paths end in base.Dispose with the incoming flag.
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
