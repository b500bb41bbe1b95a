/*
 * Provides a managed wrapper over a native string-vector information key. GetClassName and
 * NewInstance first convert the stored pointer with Module1.aof and fail with ApplicationException
 * on null, and only then call native code. Objects start either with a freshly created native
 * pointer or with one supplied by the caller. Dispose runs ReleaseManaged before handing cleanup
 * to the base.
 */
namespace vtk
{
	public class vtkInformationStringVectorKey : vtkInformationKey
	{
		public unsafe string GetClassName()
		{
			global::vtkInformationStringVectorKey* instance = Module1.aof((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The native text is copied into a new managed string by PtrToStringAnsi, which reads
			// ANSI bytes until a zero byte.
			sbyte* ptr = Module1.wg((global::vtkObjectBase*)instance);
			global::System.IntPtr intPtr = new global::System.IntPtr((void*)ptr);
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intPtr);
		}

		public unsafe vtkInformationStringVectorKey NewInstance()
		{
			global::vtkInformationStringVectorKey* instance = Module1.aof((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The checked pointer goes to Module1.ary, and the result is wrapped with bConst
			// false.
			global::vtkInformationStringVectorKey* ptr = Module1.ary(instance);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationStringVectorKey(native, false);
		}

		/// <summary>
		/// This constructor calls base(false) and then installs its own native pointer.
		/// </summary>
		public unsafe vtkInformationStringVectorKey() : base(false)
		{
			// flag records whether SetNativePointer completed. On any exception before that, the
			// finally block calls base.Dispose(true).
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

		public vtkInformationStringVectorKey([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
		{
		}

		/// <summary>
		/// The pointer and bConst go to vtkInformationKey unchanged. No conversion check is made
		/// here.
		/// </summary>
		public vtkInformationStringVectorKey(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
					// Because of the try/finally, base.Dispose(true) runs even when ReleaseManaged
					// throws.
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
