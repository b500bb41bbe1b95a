/*
 * Exposes a native object through a text scale setter, three int visibility pairs, and vtkProperty
 * getters for six faces, the cube body and the text edges. Every instance method starts the same
 * way: it passes m_instance through Module1.ie and throws ApplicationException when that yields
 * zero, so no native call is made on such a pointer. The returned vtkProperty, vtkAssembly and
 * vtkAnnotatedCubeActor objects are new wrappers, built with bConst false around the pointer the
 * native function hands back. Only the parameterless constructor creates a native object, through
 * Module1.il.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;

    

    public class vtkAnnotatedCubeActor : vtkProp3D {


		/// <summary>
		/// Follows the same steps as the other classes' GetClassName, except that the
		/// class-specific call is Module1.ie. The name pointer from the shared Module1.hq is copied
		/// into a managed string, and a zero pointer gives null.
		/// </summary>
		public new unsafe string GetClassName() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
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
		/// Each call builds a new managed wrapper around the pointer from Module1.ig, so two calls
		/// never return the same C# object.
		/// </summary>
		public new unsafe global::vtk.vtkAnnotatedCubeActor NewInstance() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkAnnotatedCubeActor *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.ig((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkAnnotatedCubeActor(tmp3_, false);
		}

		/// <summary>
		/// The argument o is read as vtkObjectBase to get its native pointer, and a null o throws
		/// NullReferenceException at that point. The pointer then passes through Module1.hi, the
		/// call every SafeDownCast here uses, and after that through Module1.ie. A zero from hi
		/// throws ApplicationException.
		/// </summary>
		public new static unsafe global::vtk.vtkAnnotatedCubeActor SafeDownCast(global::vtk.vtkObject o) {
			global::vtkObject *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = ((vtkObjectBase)o).GetNativePointer();
			tmp0_ = global::Module1.hi(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkAnnotatedCubeActor *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.ie(((global::vtkObjectBase *)(tmp0_)));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkAnnotatedCubeActor(tmp3_, false);
		}

		/// <summary>
		/// The double arg0 goes to Module1.io unchanged. No range is checked on the managed side,
		/// so values such as 0 or negative numbers reach the native call as given.
		/// </summary>
		public unsafe void SetFaceTextScale(double arg0) {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.io((tmp0_), arg0);
		}

		/// <summary>
		/// The six face getters share one body and differ only in the Module1 function they call:
		/// ip, iq, ir, it, iu and iv, in declaration order. Each call wraps the returned pointer in
		/// a new vtkProperty with bConst false, so two calls give two distinct C# objects.
		/// </summary>
		public unsafe global::vtk.vtkProperty GetXPlusFaceProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.ip((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		public unsafe global::vtk.vtkProperty GetXMinusFaceProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.iq((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		public unsafe global::vtk.vtkProperty GetYPlusFaceProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.ir((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		public unsafe global::vtk.vtkProperty GetYMinusFaceProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.it((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		public unsafe global::vtk.vtkProperty GetZPlusFaceProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.iu((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		public unsafe global::vtk.vtkProperty GetZMinusFaceProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.iv((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		/// <summary>
		/// Uses Module1.iw and follows the face getters' pattern, returning a fresh vtkProperty
		/// wrapper on each call.
		/// </summary>
		public unsafe global::vtk.vtkProperty GetCubeProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.iw((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		public unsafe global::vtk.vtkProperty GetTextEdgesProperty() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkProperty *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.ix((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkProperty(tmp3_, false);
		}

		/// <summary>
		/// The three visibility pairs share one shape. Each Set passes arg0 unchanged (iy, ja, jc),
		/// and each Get returns the native result cast to int (iz, jb, jd). Nothing on the managed
		/// side limits arg0 to 0 or 1, so any int, negatives included, reaches the native setter.
		/// </summary>
		public unsafe void SetTextEdgesVisibility(int arg0) {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.iy((tmp0_), arg0);
		}

		public unsafe int GetTextEdgesVisibility() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return (int)global::Module1.iz((tmp0_));
		}

		public unsafe void SetCubeVisibility(int arg0) {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.ja((tmp0_), arg0);
		}

		public unsafe int GetCubeVisibility() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return (int)global::Module1.jb((tmp0_));
		}

		public unsafe void SetFaceTextVisibility(int arg0) {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::Module1.jc((tmp0_), arg0);
		}

		public unsafe int GetFaceTextVisibility() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return (int)global::Module1.jd((tmp0_));
		}

		/// <summary>
		/// Unlike the property getters, this one wraps the pointer from Module1.ih as a
		/// vtkAssembly, so callers get the assembly-typed API rather than vtkProperty.
		/// </summary>
		public unsafe global::vtk.vtkAssembly GetAssembly() {
			global::vtkAnnotatedCubeActor *tmp0_;
			global::System.IntPtr tmp1_;
			tmp1_ = this.m_instance;
			tmp0_ = global::Module1.ie(((global::vtkObjectBase *)(tmp1_).ToPointer()));
			if (((IntPtr)(void *)tmp0_) == IntPtr.Zero)
			{
                throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkAssembly *tmp2_;
			System.IntPtr tmp3_;
			tmp2_ = global::Module1.ih((tmp0_));
			tmp3_ = new global::System.IntPtr(((void *)tmp2_));
			return new global::vtk.vtkAssembly(tmp3_, false);
		}

		/// <summary>
		/// The base is constructed with false before any native object exists, and the pointer from
		/// Module1.il is attached afterwards by SetNativePointer.
		/// </summary>
		public unsafe vtkAnnotatedCubeActor() : 
				base(false)
		{
			// This flag becomes true only once SetNativePointer has stored the pointer from
			// Module1.il. If either call throws, it stays false and the finally block calls
			// Dispose(true) before the exception leaves the constructor.
			bool tmp2_ = false;
			try {
				global::System.IntPtr tmp0_;
				tmp0_ = new global::System.IntPtr(((void *)global::Module1.il()));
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

		/// <summary>
		/// Creates no native object itself; the flag goes straight to the base constructor.
		/// </summary>
		public vtkAnnotatedCubeActor([MarshalAs(UnmanagedType.U1)] bool donothing) : 
				base(donothing)
		{
		}

		/// <summary>
		/// NewInstance and SafeDownCast use this constructor with bConst false to wrap a pointer
		/// obtained from native code. Nothing is created or checked here.
		/// </summary>
		public vtkAnnotatedCubeActor(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
				base(native, bConst)
		{
		}

		private void Construct() {
		}

		/// <summary>
		/// No class-specific cleanup runs: both branches forward the disposing flag to
		/// base.Dispose. In the true case the call sits in a finally block, so it would still run
		/// if the try body threw.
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
	} // vtkAnnotatedCubeActor
}
