/*
 * Wraps a native request-key object for managed use. Each public call converts the held pointer
 * with Module1.aod, raises ApplicationException on null, and then calls straight into native code.
 * A wrapper is either created together with a new native object or built around a pointer it is
 * given. Its disposal always ends in the base class.
 */
namespace vtk
{
	public class vtkInformationRequestKey : vtkInformationKey
	{
		public unsafe string GetClassName()
		{
			global::vtkInformationRequestKey* instance = Module1.aod((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// PtrToStringAnsi copies the bytes up to the first zero into a new managed string, so
			// the result keeps its value whatever happens to the native buffer.
			sbyte* ptr = Module1.wg((global::vtkObjectBase*)instance);
			global::System.IntPtr intPtr = new global::System.IntPtr((void*)ptr);
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intPtr);
		}

		public unsafe vtkInformationRequestKey NewInstance()
		{
			global::vtkInformationRequestKey* instance = Module1.aod((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Module1.art gets the already checked pointer. The result is wrapped with bConst
			// false.
			global::vtkInformationRequestKey* ptr = Module1.art(instance);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationRequestKey(native, false);
		}

		public unsafe vtkInformationRequestKey() : base(false)
		{
			// flag is set only after the pointer is stored, so a throw from either step makes
			// finally call base.Dispose(true).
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

		public vtkInformationRequestKey([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
		{
		}

		public vtkInformationRequestKey(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
		{
		}

		private void ReleaseManaged()
		{
		}

		protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
		{
			// When disposing is true, ReleaseManaged and then base.Dispose(true) run. The early
			// return leaves base.Dispose(false) for the other path only.
			if (disposing)
			{
				try
				{
					this.ReleaseManaged();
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
