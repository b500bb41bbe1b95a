/*
 * Wraps a native global::vtkCameraActor as a vtkProp3D subclass. Each method resolves m_instance
 * through Module1.st and throws ApplicationException on a zero result. SetCamera links this object
 * to a vtkCamera wrapper by passing both resolved pointers to Module1.sw. Construction and Dispose
 * follow the same guarded pattern as the other wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
	public class vtkCameraActor : vtkProp3D {
		public unsafe string GetClassName() {
			global::vtkCameraActor *self = Module1.st((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi((IntPtr)Module1.om((global::vtkObjectBase *)self));
		}

		public unsafe vtkCameraActor NewInstance() {
			global::vtkCameraActor *self = Module1.st((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkCameraActor((IntPtr)Module1.su(self), false);
		}

		/// <summary>
		/// The first step throws if Module1.pp gives zero. If Module1.st gives zero, though, the
		/// method returns null rather than throwing, so a caller can test the cast without catching
		/// an exception.
		/// </summary>
		public unsafe static vtkCameraActor SafeDownCast(vtkObject o) {
			global::vtkObject *obj = Module1.pp((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!((IntPtr)obj != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkCameraActor *self = Module1.st((global::vtkObjectBase *)obj);
			if (!((IntPtr)self != IntPtr.Zero)) {
				return null;
			}
			return new vtkCameraActor((IntPtr)self, false);
		}

		/// <summary>
		/// camera is resolved through Module1.rh and tested before self is looked up. A null camera
		/// throws NullReferenceException, and a zero result throws ApplicationException, before
		/// m_instance is touched.
		/// </summary>
		public unsafe void SetCamera(vtkCamera camera) {
			global::vtkCamera *nativeCamera = Module1.rh((global::vtkObjectBase *)((vtkObjectBase)camera).GetNativePointer().ToPointer());
			if (!((IntPtr)nativeCamera != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkCameraActor *self = Module1.st((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.sw(self, nativeCamera);
		}

		public unsafe vtkCameraActor()
			: base(false) {
			// flag stays false if Module1.sv or SetNativePointer throws, and the finally block
			// then disposes the base.
			bool flag = false;
			try {
				SetNativePointer((IntPtr)Module1.sv());
				flag = true;
			}
			finally {
				if (!flag) {
					base.Dispose(true);
				}
			}
		}

		public vtkCameraActor(bool donothing)
			: base(donothing) {
		}

		public vtkCameraActor(IntPtr native, bool bConst)
			: base(native, bConst) {
		}

		private void DisposeManaged() {
		}

		/// <summary>
		/// base.Dispose(true) is in finally, so it runs even if DisposeManaged throws. With
		/// disposing false, only the base is called.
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
