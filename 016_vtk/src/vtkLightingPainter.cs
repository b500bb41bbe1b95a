/*
 * Wraps a native lighting painter and offers only its class name, a new instance and a downcast
 * from any vtkObject. Each instance method passes m_instance through Module1.wd and throws
 * ApplicationException on a zero result before its native call. SafeDownCast runs pp on the
 * object's pointer and then the same wd call before wrapping the result.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkLightingPainter : vtkPolyDataPainter {

	public unsafe string GetClassName() {
		global::vtkLightingPainter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLightingPainter *) global::Module1.wd((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		sbyte *ret = global::Module1.om((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		string _ret = Marshal.PtrToStringAnsi(__ret);
		return _ret;
	}

	public unsafe vtkLightingPainter NewInstance() {
		global::vtkLightingPainter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLightingPainter *) global::Module1.wd((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkLightingPainter * ret = global::Module1.aiz(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// A fresh wrapper is made on every call, with false as its second constructor argument.
		vtkLightingPainter _ret = new vtkLightingPainter(__ret, false);
		return _ret;
	}

	public static unsafe vtkLightingPainter SafeDownCast(vtkObject o) {
		global::vtkObject *arg0=null;
		// A null o throws NullReferenceException here. A zero result from pp throws
		// ApplicationException.
		IntPtr tempArg0 =	o.GetNativePointer();
		arg0 = (global::vtkObject *) global::Module1.pp((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkLightingPainter * ret = global::Module1.wd((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		vtkLightingPainter _ret = new vtkLightingPainter(__ret, false);
		return _ret;
	}

	public unsafe vtkLightingPainter() : base(false) {
		bool tempOk = false;
		try {
			// The try/finally with tempOk disposes the wrapper if aja or SetNativePointer throws,
			// and the exception then propagates.
			IntPtr ret = new IntPtr((void *) global::Module1.aja());
			SetNativePointer(ret);
			tempOk = true;
		}
		finally {
			if (!tempOk) Dispose(true);
		}
	}

	public vtkLightingPainter(bool donothing) :base(donothing) {}


	/// <summary>
	/// Used by NewInstance and SafeDownCast to wrap a pointer that already exists.
	/// </summary>
	public vtkLightingPainter(IntPtr native, bool bConst) : base(native, bConst) {
	}

	private void DisposeManagedResources(){
	}

	protected override void Dispose(bool gcDisposing){
		// Base disposal runs in finally, so it is reached even if managed cleanup throws; without
		// gcDisposing, only the base runs.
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
