/*
 * Exposes a native global::vtkCamera, held as an IntPtr in m_instance, through managed methods
 * that each forward to exactly one Module1 call. Every method first passes m_instance through
 * Module1.rh and throws ApplicationException on a zero result, then hands its arguments on
 * unchanged. Methods that take another wrapper resolve that argument's pointer before their own.
 * Getters do one of three things: return the Module1 value directly, copy a fixed number of
 * doubles into a new array, or wrap a returned pointer in a new managed object. Apart from
 * m_instance no managed state is kept, so every value read comes from a Module1 call made at that
 * moment.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
	public class vtkCamera : vtkObject {
		/// <summary>
		/// Module1.om receives the pointer typed as global::vtkObjectBase. Marshal.PtrToStringAnsi
		/// copies the ANSI text it points to into a new managed string, and yields null if that
		/// pointer is zero.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi((IntPtr)Module1.om((global::vtkObjectBase *)self));
		}

		public unsafe vtkCamera NewInstance() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// The pointer from Module1.ri is wrapped with bConst false, the same flag SafeDownCast
			// uses. Each call therefore gives a new managed vtkCamera.
			return new vtkCamera((IntPtr)Module1.ri(self), false);
		}

		public unsafe static vtkCamera SafeDownCast(vtkObject o) {
			// Casting o to vtkObjectBase and calling GetNativePointer means a null o throws
			// NullReferenceException before any Module1 call is made.
			global::vtkObject *obj = Module1.pp((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!((IntPtr)obj != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkCamera((IntPtr)Module1.rh((global::vtkObjectBase *)obj), false);
		}

		/// <summary>
		/// x, y and z reach Module1.rj exactly as given. As in the setters that follow, the managed
		/// side does no range check, normalisation or conversion.
		/// </summary>
		public unsafe void SetPosition(double x, double y, double z) {
			// self is looked up from m_instance on each call rather than stored. Each method
			// therefore works on whatever pointer m_instance holds at the moment it runs.
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rj(self, x, y, z);
		}

		public unsafe void SetFocalPoint(double x, double y, double z) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rk(self, x, y, z);
		}

		public unsafe void SetViewUp(double vx, double vy, double vz) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rl(self, vx, vy, vz);
		}

		public unsafe void OrthogonalizeViewUp() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rq(self);
		}

		public unsafe void SetDistance(double arg0) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rr(self, arg0);
		}

		public unsafe void Dolly(double distance) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rs(self, distance);
		}

		public unsafe void SetRoll(double angle) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rt(self, angle);
		}

		/// <summary>
		/// The double from Module1.ru is returned directly. No managed copy of the roll is kept, so
		/// reading after SetRoll or Roll goes back through Module1 every time.
		/// </summary>
		public unsafe double GetRoll() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Module1.ru(self);
		}

		public unsafe void Roll(double angle) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rv(self, angle);
		}

		public unsafe void Azimuth(double angle) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rx(self, angle);
		}

		public unsafe void Yaw(double angle) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.ry(self, angle);
		}

		public unsafe void Elevation(double angle) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rz(self, angle);
		}

		public unsafe void Pitch(double angle) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sa(self, angle);
		}

		/// <summary>
		/// flag is an int, not a bool, and is passed on as is. A value such as 5 or -1 reaches
		/// Module1.sb without being mapped to 0 or 1.
		/// </summary>
		public unsafe void SetParallelProjection(int flag) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sb(self, flag);
		}

		/// <summary>
		/// Like SetParallelProjection, this takes an int flag and forwards it to Module1.sc with no
		/// mapping.
		/// </summary>
		public unsafe void SetUseHorizontalViewAngle(int flag) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sc(self, flag);
		}

		public unsafe void SetViewAngle(double angle) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sd(self, angle);
		}

		public unsafe void SetParallelScale(double scale) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.se(self, scale);
		}

		public unsafe void Zoom(double factor) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sf(self, factor);
		}

		/// <summary>
		/// dNear and dFar are passed to Module1.rm in that order. The managed side does not check
		/// that dNear is smaller than dFar or that either value is positive.
		/// </summary>
		public unsafe void SetClippingRange(double dNear, double dFar) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.rm(self, dNear, dFar);
		}

		public unsafe void SetThickness(double arg0) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sg(self, arg0);
		}

		public unsafe void SetWindowCenter(double x, double y) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sh(self, x, y);
		}

		public unsafe void SetObliqueAngles(double alpha, double beta) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.si(self, alpha, beta);
		}

		/// <summary>
		/// The transform argument is resolved and tested before self. A bad t therefore throws
		/// before m_instance is read, and both failures raise the same ApplicationException
		/// message. A null t throws NullReferenceException instead.
		/// </summary>
		public unsafe void ApplyTransform(vtkTransform t) {
			global::vtkTransform *nativeTransform = Module1.ro((global::vtkObjectBase *)((vtkObjectBase)t).GetNativePointer().ToPointer());
			if (!((IntPtr)nativeTransform != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sj(self, nativeTransform);
		}

		public unsafe void SetViewShear(double dxdz, double dydz, double center) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sk(self, dxdz, dydz, center);
		}

		/// <summary>
		/// Same order as ApplyTransform: transform goes through Module1.rn and is tested first,
		/// then self through Module1.rh, and both are handed to Module1.sl.
		/// </summary>
		public unsafe void SetUserTransform(vtkHomogeneousTransform transform) {
			global::vtkHomogeneousTransform *nativeTransform = Module1.rn((global::vtkObjectBase *)((vtkObjectBase)transform).GetNativePointer().ToPointer());
			if (!((IntPtr)nativeTransform != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sl(self, nativeTransform);
		}

		/// <summary>
		/// The uint from Module1.sm is returned unchanged. It can be compared with a later call to
		/// see whether the value has moved after ViewingRaysModified.
		/// </summary>
		public unsafe uint GetViewingRaysMTime() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Module1.sm(self);
		}

		public unsafe void ViewingRaysModified() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sn(self);
		}

		/// <summary>
		/// ptr is read for exactly three doubles, which are copied into a new managed array.
		/// Writing to the returned array does not touch the native data, and later native changes
		/// do not appear in it.
		/// </summary>
		public unsafe double[] GetOrientation() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			double *ptr = Module1.so(self);
			double[] array = new double[3];
			uint num = 0u;
			// The do-while runs for num = 0, 1 and 2 and stops once num reaches 3. checked would
			// throw on overflow of num, which three steps cannot cause.
			do {
				array[num] = ptr[num];
				num = checked(num + 1u);
			}
			while (num < 3u);
			return array;
		}

		/// <summary>
		/// Copies the same way as GetOrientation, but four doubles: indices 0 through 3, in the
		/// order ptr holds them.
		/// </summary>
		public unsafe double[] GetOrientationWXYZ() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			double *ptr = Module1.sp(self);
			double[] array = new double[4];
			uint num = 0u;
			do {
				array[num] = ptr[num];
				num = checked(num + 1u);
			}
			while (num < 4u);
			return array;
		}

		/// <summary>
		/// Although marked Obsolete, it still forwards x, y and z to Module1.sq like the other
		/// setters.
		/// </summary>
		[Obsolete("This method declared deprecated")]
		public unsafe void SetViewPlaneNormal(double x, double y, double z) {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sq(self, x, y, z);
		}

		public unsafe void ComputeViewPlaneNormal() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sr(self);
		}

		/// <summary>
		/// Each call wraps the pointer from Module1.ss in a new vtkMatrix4x4 with bConst false. Two
		/// calls give two managed objects even if Module1.ss returns the same pointer both times.
		/// </summary>
		public unsafe vtkMatrix4x4 GetCameraLightTransformMatrix() {
			global::vtkCamera *self = Module1.rh((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkMatrix4x4((IntPtr)Module1.ss(self), false);
		}

		public unsafe vtkCamera()
			: base(false) {
			// If Module1.rp or SetNativePointer throws, flag is still false. The finally block
			// then runs base.Dispose(true), so the base part is not left half built.
			bool flag = false;
			try {
				SetNativePointer((IntPtr)Module1.rp());
				flag = true;
			}
			finally {
				if (!flag) {
					base.Dispose(true);
				}
			}
		}

		/// <summary>
		/// Passes donothing to the base constructor and sets no native pointer. Unlike the default
		/// constructor, nothing is created here.
		/// </summary>
		public vtkCamera(bool donothing)
			: base(donothing) {
		}

		/// <summary>
		/// Adopts an existing pointer. NewInstance, SafeDownCast and GetCameraLightTransformMatrix
		/// in this file all reach the base through this constructor with bConst false.
		/// </summary>
		public vtkCamera(IntPtr native, bool bConst)
			: base(native, bConst) {
		}

		private void DisposeManaged() {
		}

		/// <summary>
		/// When disposing is true, DisposeManaged runs first; its body is empty. base.Dispose(true)
		/// sits in finally so the base still runs even if DisposeManaged throws. When disposing is
		/// false, only base.Dispose(false) runs.
		/// </summary>
		protected override void Dispose(bool disposing) {
			if (disposing) {
				try {
					DisposeManaged();
				}
				finally {
					base.Dispose(true);
				}
				return;
			}
			base.Dispose(false);
		}
	}

}
