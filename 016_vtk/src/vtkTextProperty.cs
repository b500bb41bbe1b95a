/*
 * Wraps a native global::vtkTextProperty as a vtkObject subclass. Instance methods resolve
 * m_instance through Module1.re, throw ApplicationException on zero, then make one Module1 call
 * each. They either set the font family or justification, or return ANSI text copied into managed
 * strings. Two static members convert between a font family string and an int without needing an
 * instance. ShallowCopy passes a second resolved pointer to Module1.bcw.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
	public class vtkTextProperty : vtkObject {
		public unsafe string GetClassName() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi((IntPtr)Module1.om((global::vtkObjectBase *)self));
		}

		public unsafe vtkTextProperty NewInstance() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return new vtkTextProperty((IntPtr)Module1.bcf(self), false);
		}

		public unsafe static vtkTextProperty SafeDownCast(vtkObject o) {
			global::vtkObject *obj = Module1.pp((global::vtkObjectBase *)((vtkObjectBase)o).GetNativePointer().ToPointer());
			if (!((IntPtr)obj != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// Unlike vtkCameraActor.SafeDownCast, this does not return null: whatever Module1.re
			// returns is wrapped with bConst false.
			return new vtkTextProperty((IntPtr)Module1.re((global::vtkObjectBase *)obj), false);
		}

		/// <summary>
		/// Each of the three font family setters takes no argument and maps to its own Module1
		/// call: bcg, bch or bci.
		/// </summary>
		public unsafe void SetFontFamilyToArial() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bcg(self);
		}

		public unsafe void SetFontFamilyToCourier() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bch(self);
		}

		public unsafe void SetFontFamilyToTimes() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bci(self);
		}

		public unsafe static int GetFontFamilyFromString(string f) {
			// StringToHGlobalAnsi copies f into unmanaged memory as ANSI text. That pointer is
			// handed to Module1.bcr, and FreeHGlobal releases the copy once the result has been
			// taken, so the buffer lives only for the Module1.bcr call.
			sbyte *str = (sbyte *)(void *)Marshal.StringToHGlobalAnsi(f);
			int result = Module1.bcr(str);
			Marshal.FreeHGlobal((IntPtr)(void *)str);
			return result;
		}

		/// <summary>
		/// Needs no instance. The int goes to the int overload of Module1.bcq, and the returned
		/// text is copied into a managed string, or null if the pointer is zero.
		/// </summary>
		public unsafe static string GetFontFamilyAsString(int f) {
			return Marshal.PtrToStringAnsi((IntPtr)Module1.bcq(f));
		}

		/// <summary>
		/// Uses the pointer overload of Module1.bcq, so one Module1 name serves both this
		/// per-object form and the static int form.
		/// </summary>
		public unsafe string GetFontFamilyAsString() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi((IntPtr)Module1.bcq(self));
		}

		/// <summary>
		/// The horizontal justification setters call bck, bcl and bcm. The vertical ones further
		/// down call bcn, bco and bcp. Each sets one choice with no argument.
		/// </summary>
		public unsafe void SetJustificationToLeft() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bck(self);
		}

		public unsafe void SetJustificationToCentered() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bcl(self);
		}

		public unsafe void SetJustificationToRight() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bcm(self);
		}

		public unsafe string GetJustificationAsString() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			// The text from Module1.bcs is copied into a new managed string. The returned string
			// does not follow later justification changes.
			return Marshal.PtrToStringAnsi((IntPtr)Module1.bcs(self));
		}

		public unsafe void SetVerticalJustificationToBottom() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bcn(self);
		}

		public unsafe void SetVerticalJustificationToCentered() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bco(self);
		}

		public unsafe void SetVerticalJustificationToTop() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bcp(self);
		}

		public unsafe string GetVerticalJustificationAsString() {
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return Marshal.PtrToStringAnsi((IntPtr)Module1.bct(self));
		}

		/// <summary>
		/// tprop is resolved and tested before self. A null tprop throws NullReferenceException,
		/// and a zero result throws ApplicationException, before m_instance is read. Both resolved
		/// pointers then go to Module1.bcw with self first.
		/// </summary>
		public unsafe void ShallowCopy(vtkTextProperty tprop) {
			global::vtkTextProperty *nativeTprop = Module1.re((global::vtkObjectBase *)((vtkObjectBase)tprop).GetNativePointer().ToPointer());
			if (!((IntPtr)nativeTprop != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTextProperty *self = Module1.re((global::vtkObjectBase *)m_instance.ToPointer());
			if (!((IntPtr)self != IntPtr.Zero)) {
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.bcw(self, nativeTprop);
		}

		public unsafe vtkTextProperty()
			: base(false) {
			// If Module1.bcu or SetNativePointer throws, flag is still false, and
			// base.Dispose(true) runs in finally before the exception leaves the constructor.
			bool flag = false;
			try {
				SetNativePointer((IntPtr)Module1.bcu());
				flag = true;
			}
			finally {
				if (!flag) {
					base.Dispose(true);
				}
			}
		}

		public vtkTextProperty(bool donothing)
			: base(donothing) {
		}

		public vtkTextProperty(IntPtr native, bool bConst)
			: base(native, bConst) {
		}

		private void DisposeManaged() {
		}

		/// <summary>
		/// DisposeManaged is empty. base.Dispose(true) is in finally so it runs regardless, and the
		/// non-disposing path only calls base.Dispose(false).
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
