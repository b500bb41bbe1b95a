/*
 * Exposes a native object-base information key to managed code. GetClassName and NewInstance
 * convert the stored pointer with Module1.aoc and reject a null result before any native call.
 * Instances come from a new native allocation, from an adopted pointer, or from the donothing
 * constructor, which only forwards its flag to the base.
 */
namespace vtk
{
	public class vtkInformationObjectBaseKey : vtkInformationKey
	{
		public unsafe string GetClassName()
		{
			global::vtkInformationObjectBaseKey* instance = Module1.aoc((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The returned text is copied into a managed string at call time, so later changes to
			// the native buffer do not reach it.
			sbyte* ptr = Module1.wg((global::vtkObjectBase*)instance);
			global::System.IntPtr intPtr = new global::System.IntPtr((void*)ptr);
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intPtr);
		}

		public unsafe vtkInformationObjectBaseKey NewInstance()
		{
			global::vtkInformationObjectBaseKey* instance = Module1.aoc((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The native result is wrapped with bConst false, the flag the adopting constructor
			// hands to vtkInformationKey.
			global::vtkInformationObjectBaseKey* ptr = Module1.aqt(instance);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationObjectBaseKey(native, false);
		}

		public unsafe vtkInformationObjectBaseKey() : base(false)
		{
			// If creation or SetNativePointer throws, flag stays false and the finally block calls
			// base.Dispose(true) before the exception propagates.
			bool flag = false;
			try
			{
				global::System.IntPtr native = new global::System.IntPtr((void*)Module1.aoz());
				base.SetNativePointer(native);
				flag = true;
			}
			finally
			{
				if (!flag)
				{
					base.Dispose(true);
				}
			}
		}

		public vtkInformationObjectBaseKey([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
		{
		}

		public vtkInformationObjectBaseKey(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
		{
		}

		private void ReleaseManaged()
		{
		}

		protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
		{
			if (disposing)
			{
				try
				{
					// ReleaseManaged runs inside try, so base.Dispose(true) in the finally still
					// runs if it throws.
					this.ReleaseManaged();
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			// This path runs only when disposing is false, and it skips ReleaseManaged.
			base.Dispose(false);
		}
	}
}
