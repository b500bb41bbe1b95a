/*
 * Wraps a native string-valued information key. Both instance methods follow one pattern: convert
 * the stored pointer with Module1.aoe, throw ApplicationException if it is null, then make one
 * native call. Construction either creates a native object and stores its pointer, or wraps a
 * pointer handed in from outside.
 */
namespace vtk
{
	public class vtkInformationStringKey : vtkInformationKey
	{
		public unsafe string GetClassName()
		{
			global::vtkInformationStringKey* instance = Module1.aoe((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The pointer is cast back to the base type for Module1.wg. The returned bytes are
			// then copied into a managed ANSI string.
			sbyte* ptr = Module1.wg((global::vtkObjectBase*)instance);
			global::System.IntPtr intPtr = new global::System.IntPtr((void*)ptr);
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intPtr);
		}

		public unsafe vtkInformationStringKey NewInstance()
		{
			global::vtkInformationStringKey* instance = Module1.aoe((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Module1.arv receives the checked pointer. The result is wrapped with bConst false,
			// so the caller gets a new managed object.
			global::vtkInformationStringKey* ptr = Module1.arv(instance);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationStringKey(native, false);
		}

		public unsafe vtkInformationStringKey() : base(false)
		{
			// Until flag turns true, a failure during creation or SetNativePointer makes the
			// finally block call base.Dispose(true).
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

		public vtkInformationStringKey([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
		{
		}

		public vtkInformationStringKey(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
					// The call is wrapped in try so that the finally always passes control to
					// base.Dispose(true).
					this.ReleaseManaged();
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			// With disposing false, ReleaseManaged is skipped and only the base cleanup runs.
			base.Dispose(false);
		}
	}
}
