/*
 * Wraps a native implicit-volume object held in m_instance. Each public instance method resolves
 * it through Module1.bes, throws ApplicationException on a null result, and forwards the call.
 * EvaluateFunction returns the value of Module1.beu for a point. Construction creates a new native
 * object, adopts a given pointer, or defers to the base constructor with donothing.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

	public class vtkImplicitVolume : vtkImplicitFunction
	{
		public unsafe string GetClassName()
		{
			// Module1.bes is resolved anew on each call, so a wrapper whose pointer no longer
			// resolves fails here rather than in the native call.
			global::vtkImplicitVolume* nativeThis = Module1.bes((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.vo((global::vtkObjectBase*)nativeThis)));
		}

		public unsafe vtkImplicitVolume NewInstance()
		{
			global::vtkImplicitVolume* nativeThis = Module1.bes((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkImplicitVolume(new IntPtr((void*)Module1.bet(nativeThis)), false);
		}

		public static unsafe vtkImplicitVolume SafeDownCast(vtkObject o)
		{
			global::vtkObject* nativeObject = Module1.wj((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (nativeObject == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkImplicitVolume(new IntPtr((void*)Module1.bes((global::vtkObjectBase*)nativeObject)), false);
		}

		public unsafe double EvaluateFunction(double x, double y, double z)
		{
			global::vtkImplicitVolume* nativeThis = Module1.bes((global::vtkObjectBase*)m_instance.ToPointer());
			if (nativeThis == null)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// The coordinates go through unchanged, and the double comes back as Module1.beu
			// returns it.
			return Module1.beu(nativeThis, x, y, z);
		}

		public unsafe vtkImplicitVolume() : base(false)
		{
			// On any exception from Module1.bev or SetNativePointer, succeeded is still false and
			// base.Dispose(true) runs before the exception leaves the constructor.
			bool succeeded = false;
			try
			{
				((vtkObjectBase)this).SetNativePointer(new IntPtr((void*)Module1.bev()));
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

		public vtkImplicitVolume(bool donothing) : base(donothing)
		{
		}

		/// <summary>
		/// Used by NewInstance and SafeDownCast to wrap a pointer they already hold, with bConst
		/// false.
		/// </summary>
		public vtkImplicitVolume(IntPtr native, bool bConst) : base(native, bConst)
		{
		}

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
