/*
 * Wraps a native representation painter with three members: its class name, a new instance and a
 * downcast from any vtkObject. Each instance method passes m_instance through Module1.we and
 * throws ApplicationException on a zero result before calling native code. SafeDownCast applies pp
 * and then we to another object's pointer, and it wraps the result in a new managed object.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkRepresentationPainter : vtkPolyDataPainter {

	public unsafe string GetClassName() {
		global::vtkRepresentationPainter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkRepresentationPainter *) global::Module1.we((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		sbyte *ret = global::Module1.om((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// PtrToStringAnsi copies the native text, so the returned string does not depend on the
		// native buffer.
		string _ret = Marshal.PtrToStringAnsi(__ret);
		return _ret;
	}

	public unsafe vtkRepresentationPainter NewInstance() {
		global::vtkRepresentationPainter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkRepresentationPainter *) global::Module1.we((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkRepresentationPainter * ret = global::Module1.ayf(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// Every call yields a new wrapper, so results are distinct managed objects even across
		// repeated calls.
		vtkRepresentationPainter _ret = new vtkRepresentationPainter(__ret, false);
		return _ret;
	}

	public static unsafe vtkRepresentationPainter SafeDownCast(vtkObject o) {
		global::vtkObject *arg0=null;
		// A null o raises NullReferenceException before pp is called.
		IntPtr tempArg0 =	o.GetNativePointer();
		arg0 = (global::vtkObject *) global::Module1.pp((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkRepresentationPainter * ret = global::Module1.we((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		vtkRepresentationPainter _ret = new vtkRepresentationPainter(__ret, false);
		return _ret;
	}

	public unsafe vtkRepresentationPainter() : base(false) {
		bool tempOk = false;
		try {
			// If ayg or SetNativePointer throws, tempOk stays false and Dispose(true) cleans up
			// before the exception leaves.
			IntPtr ret = new IntPtr((void *) global::Module1.ayg());
			SetNativePointer(ret);
			tempOk = true;
		}
		finally {
			if (!tempOk) Dispose(true);
		}
	}

	public vtkRepresentationPainter(bool donothing) :base(donothing) {}


	/// <summary>
	/// The path NewInstance and SafeDownCast use to wrap a pointer that already exists.
	/// </summary>
	public vtkRepresentationPainter(IntPtr native, bool bConst) : base(native, bConst) {
	}

	private void DisposeManagedResources(){
	}

	protected override void Dispose(bool gcDisposing){
		// The empty managed cleanup is wrapped in try/finally, so base disposal always follows it.
		if (gcDisposing){
			try{
				DisposeManagedResources();
			}
			finally{
				base.Dispose(gcDisposing);
			}
		}
		else{
			base.Dispose(gcDisposing);
		}
	}
}
}
