/*
 * Wraps a native object in a managed class that derives from vtkImporter. GetClassName and
 * NewInstance first pass the stored m_instance pointer through Module1.hj and throw
 * ApplicationException if that yields zero, and only then make their native call. The
 * parameterless constructor creates the native object through Module1.hr and attaches it with
 * SetNativePointer. The other two constructors hand their arguments straight to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;

    

    public class vtk3DSImporter : vtkImporter {

		/// <summary>
		/// Declared with new, so it hides the base method rather than overriding it: a call through
		/// a vtkImporter-typed reference runs the base version. Marshal.PtrToStringAnsi copies
		/// bytes up to the first zero byte into a managed string, and gives null if Module1.hq
		/// returns a zero pointer.
		/// </summary>
		public new unsafe string GetClassName() {
			global::vtk3DSImporter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hj(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.hq(((global::vtkObjectBase *)(tmp0_)));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp3_);
		}

		public new unsafe global::vtk.vtk3DSImporter NewInstance() {
			global::vtk3DSImporter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hj(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtk3DSImporter *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.hk((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtk3DSImporter(tmp3_, false);
		}

		/// <summary>
		/// A null o throws NullReferenceException at GetNativePointer before any native call. A
		/// zero result from Module1.hi throws ApplicationException rather than returning null.
		/// </summary>
		public new static unsafe global::vtk.vtk3DSImporter SafeDownCast(global::vtk.vtkObject o) {
			global::vtkObject *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = ((vtkObjectBase)o).GetNativePointer();
			tmp0_ = global::Module1.hi(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtk3DSImporter *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.hj(((global::vtkObjectBase *)(tmp0_)));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtk3DSImporter(tmp3_, false);
		}

		public unsafe vtk3DSImporter() : 
				base(false)
		{
			// This flag stays false if Module1.hr or SetNativePointer throws, so the finally block
			// runs Dispose(true) before the exception leaves the constructor.
			bool tmp4_ = false;
			try {
				global::System.IntPtr tmp0_;
				tmp0_ = new global::System.IntPtr(((void *)global::Module1.hr()));
				this.SetNativePointer(tmp0_);
				tmp4_ = true;
			}
			finally
			{
				if (tmp4_ == false)
				{
					this.Dispose(true);
				}
			}
		}

		public vtk3DSImporter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
				base(donothing)
		{
		}

		public vtk3DSImporter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
				base(native, bConst)
		{
		}

		private void Construct() {
		}

		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
			if (disposing)
			{
				try {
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
	} // vtk3DSImporter
}
