/*
 * Wraps a native unsigned-long information key for managed code. Every public method converts the
 * stored pointer with Module1.aog, raises ApplicationException on a null result, and then calls
 * one native routine. A wrapper gets its pointer either from a new native object made in the
 * constructor or from a caller. Disposal finishes in vtkInformationKey.
 */
namespace vtk
{
	public class vtkInformationUnsignedLongKey : vtkInformationKey
	{
		public unsafe string GetClassName()
		{
			global::vtkInformationUnsignedLongKey* instance = Module1.aog((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The pointer from Module1.wg is turned into a managed string by reading ANSI bytes up
			// to the first zero.
			sbyte* ptr = Module1.wg((global::vtkObjectBase*)instance);
			global::System.IntPtr intPtr = new global::System.IntPtr((void*)ptr);
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intPtr);
		}

		public unsafe vtkInformationUnsignedLongKey NewInstance()
		{
			global::vtkInformationUnsignedLongKey* instance = Module1.aog((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Module1.asd takes the checked pointer. Its result is wrapped with bConst false as a
			// new vtkInformationUnsignedLongKey.
			global::vtkInformationUnsignedLongKey* ptr = Module1.asd(instance);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationUnsignedLongKey(native, false);
		}

		public unsafe vtkInformationUnsignedLongKey() : base(false)
		{
			// flag stays false if anything before SetNativePointer's return throws. The finally
			// block then calls base.Dispose(true) on the half-built object.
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

		/// <summary>
		/// Only forwards donothing to the base, which is marshaled as a one-byte boolean. No native
		/// object is created here.
		/// </summary>
		public vtkInformationUnsignedLongKey([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
		{
		}

		public vtkInformationUnsignedLongKey(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
					// The try/finally makes sure the base disposal runs even if this step throws.
					this.ReleaseManaged();
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			// Reached only when disposing is false. The managed release step is left out.
			base.Dispose(false);
		}
	}
}
