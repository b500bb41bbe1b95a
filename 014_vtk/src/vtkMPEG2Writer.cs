/*
 * Wraps a native MPEG2 movie writer for managed callers: each method hands the stored native
 * pointer to a Module1 entry point and wraps the returned pointer or string. The default
 * constructor creates the native object itself, while the other constructors adopt a given
 * pointer.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace vtk {
/** Write MPEG2 File.

* vtkMPEG2Writer writes MPEG2 files.

* @sa
* vtkGenericMovieWriter vtkAVIWriter

*/
public unsafe class vtkMPEG2Writer : vtkGenericMovieWriter {
	public string GetClassName() {
		IntPtr tmp = new IntPtr(Module1.px((global::vtkObjectBase*)Module1.nn(this.m_instance)));
		return Marshal.PtrToStringAnsi(tmp);
	}
	public vtkMPEG2Writer NewInstance() {
		IntPtr tmp = new IntPtr(Module1.aqj(Module1.nn(this.m_instance)));
		return new vtkMPEG2Writer(tmp, false);
	}
	public static vtkMPEG2Writer SafeDownCast(vtkObject o) {
		IntPtr tmp = new IntPtr(Module1.aqi((global::vtkObjectBase*)Module1.hz(o.GetNativePointer())));
		return new vtkMPEG2Writer(tmp, false);
	}
	public vtkMPEG2Writer() : base(false) {
		bool cleanupOnFailure = false;
		try {
		IntPtr tmp = new IntPtr(Module1.aqk());
		this.SetNativePointer(tmp);
		// The flag is set only after the pointer is stored, so if creation or SetNativePointer
		// throws, the finally block disposes the half-built wrapper before the exception
		// propagates.
		cleanupOnFailure = true;
		} finally {
			if (!cleanupOnFailure) {
				base.Dispose(true);
			}
		}
	}
	public vtkMPEG2Writer(bool donothing) : base(donothing){}
	public vtkMPEG2Writer(IntPtr native, bool bConst) : base(native, bConst){}
	protected override void Dispose(bool A_1) {
		if (A_1) {
			base.Dispose(true);
		} else {
			base.Dispose(false);
		}
	}
};
} // end namespace vtk
