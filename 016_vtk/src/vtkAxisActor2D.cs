/*
 * Wraps a native global::vtkAxisActor2D object as a managed vtkActor2D subclass, using the IntPtr
 * held in m_instance. GetClassName and NewInstance first pass m_instance through Module1.rb and
 * throw ApplicationException if the result is zero, and only then call Module1. The three
 * constructors differ: one creates a new native object, one creates nothing, and one adopts a
 * pointer it is given. Dispose always ends in the matching base.Dispose call.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
	public class vtkAxisActor2D : vtkActor2D {
		public unsafe string GetClassName() {
			global::vtkAxisActor2D *self = Module1.rb((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi((IntPtr)Module1.om((global::vtkObjectBase *)self));
		}

		public unsafe vtkAxisActor2D NewInstance() {
			global::vtkAxisActor2D *self = Module1.rb((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkAxisActor2D((IntPtr)Module1.rc(self), false);
		}

		public unsafe static vtkAxisActor2D SafeDownCast(vtkObject o) {
			global::vtkObject *obj = Module1.pp((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!((IntPtr)obj != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// Only the pointer from Module1.pp is tested here. The result of Module1.rb is wrapped
			// exactly as returned, with bConst false.
			return new vtkAxisActor2D((IntPtr)Module1.rb((global::vtkObjectBase *)obj), false);
		}

		public unsafe vtkAxisActor2D()
			: base(false) {
			// flag stays false if Module1.rf or SetNativePointer throws. In that case the finally
			// block disposes the base part before the exception leaves the constructor.
			bool flag = false;
			try {
				SetNativePointer((IntPtr)Module1.rf());
				flag = true;
			}
			finally {
				if (!flag) {
					base.Dispose(true);
				}
			}
		}

		public vtkAxisActor2D(bool donothing)
			: base(donothing) {
		}

		public vtkAxisActor2D(IntPtr native, bool bConst)
			: base(native, bConst) {
		}

		private void DisposeManaged() {
		}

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
