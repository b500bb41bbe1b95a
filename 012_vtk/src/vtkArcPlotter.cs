/*
 * Exposes a native object to managed code. Every instance method first passes m_instance through
 * Module1.hs, throws ApplicationException on a zero result, and then makes one native call. The
 * six plot-mode setters each call a different Module1 function and pass no value, so which mode
 * each one selects is decided entirely on the native side. The parameterless constructor creates
 * the native object with Module1.ib, while NewInstance and SafeDownCast return fresh wrappers
 * built with bConst false.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;

    

    public class vtkArcPlotter : vtkPolyDataAlgorithm {


		/// <summary>
		/// Module1.hq is the same call the other wrapper classes here use, reached by casting the
		/// pointer to vtkObjectBase. The returned string is a managed copy, so it stays valid
		/// independently of the native buffer.
		/// </summary>
		public new unsafe string GetClassName() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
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

		/// <summary>
		/// Each call builds a new managed wrapper around the pointer from Module1.ht, so two calls
		/// never return the same C# object.
		/// </summary>
		public new unsafe global::vtk.vtkArcPlotter NewInstance() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkArcPlotter *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.ht((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkArcPlotter(tmp3_, false);
		}

		/// <summary>
		/// The incoming pointer goes through Module1.hi, the call every SafeDownCast in these files
		/// uses, and then through Module1.hs, the call the instance methods apply to m_instance. A
		/// null o throws NullReferenceException at GetNativePointer.
		/// </summary>
		public new static unsafe global::vtk.vtkArcPlotter SafeDownCast(global::vtk.vtkObject o) {
			global::vtkObject *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = ((vtkObjectBase)o).GetNativePointer();
			tmp0_ = global::Module1.hi(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkArcPlotter *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.hs(((global::vtkObjectBase *)(tmp0_)));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkArcPlotter(tmp3_, false);
		}

		/// <summary>
		/// The six SetPlotModeTo methods differ only in the Module1 function they call, hu through
		/// hz in declaration order. None of them passes or returns a value.
		/// </summary>
		public unsafe void SetPlotModeToPlotScalars() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.hu((tmp0_));
		}

		public unsafe void SetPlotModeToPlotVectors() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.hv((tmp0_));
		}

		public unsafe void SetPlotModeToPlotNormals() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.hw((tmp0_));
		}

		public unsafe void SetPlotModeToPlotTCoords() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.hx((tmp0_));
		}

		public unsafe void SetPlotModeToPlotTensors() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.hy((tmp0_));
		}

		public unsafe void SetPlotModeToPlotFieldData() {
			global::vtkArcPlotter *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.hs(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.hz((tmp0_));
		}

		public unsafe vtkArcPlotter() : 
				base(false)
		{
			// This flag turns true only after SetNativePointer returns. If Module1.ib or
			// SetNativePointer throws, the finally block runs Dispose(true) before the exception
			// propagates.
			bool tmp2_ = false;
			try {
				global::System.IntPtr tmp0_;
				tmp0_ = new global::System.IntPtr(((void *)global::Module1.ib()));
				this.SetNativePointer(tmp0_);
				tmp2_ = true;
			}
			finally
			{
				if (tmp2_ == false)
				{
					this.Dispose(true);
				}
			}
		}

		public vtkArcPlotter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
				base(donothing)
		{
		}

		public vtkArcPlotter(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
				base(native, bConst)
		{
		}

		private void Construct() {
		}

		/// <summary>
		/// Both branches end in base.Dispose with the same flag. In the disposing branch the call
		/// sits in a finally block, so base.Dispose(true) would still run if the try body threw.
		/// </summary>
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
	} // vtkArcPlotter
}
