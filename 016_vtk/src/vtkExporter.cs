/*
 * Exposes a native exporter whose input is a render window, through a managed wrapper that holds
 * the native address in m_instance. Each method checks m_instance through Module1.ww and throws
 * ApplicationException on a zero result before making one native call. SetInput checks its
 * argument the same way first. GetInput and NewInstance wrap whatever pointer comes back in a
 * fresh managed object, so repeated calls produce distinct wrappers. Call SetInput before Update
 * or GetInput so there is an input to work from.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

public class vtkExporter : vtkObject {
	
	public unsafe string GetClassName() {
		global::vtkExporter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkExporter *) global::Module1.ww((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		sbyte *ret = global::Module1.om((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		string _ret = Marshal.PtrToStringAnsi(__ret);
		return _ret;
	}

	public unsafe vtkExporter NewInstance() {
		global::vtkExporter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkExporter *) global::Module1.ww((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkExporter * ret = global::Module1.xa(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// The copy is wrapped with false as the second constructor argument, the same way as every
		// other returned object in these classes.
		vtkExporter _ret = new vtkExporter(__ret, false);
		return _ret;
	}

	/// <summary>
	/// Only the instance pointer is forwarded to xe. Nothing is returned, so a caller learns of a
	/// failure here only through an exception from the instance check.
	/// </summary>
	public unsafe void Update() {
		global::vtkExporter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkExporter *) global::Module1.ww((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.xe(arg0);
	}

	public unsafe void SetInput(vtkRenderWindow renWin) {
		global::vtkExporter *arg0=null;
		global::vtkRenderWindow *arg1=null;
		// The argument is checked before the instance. A null renWin raises
		// NullReferenceException, and a rejected one raises ApplicationException, before
		// m_instance is even read.
		IntPtr tempArg1 = renWin.GetNativePointer();
		arg1 = (global::vtkRenderWindow *) global::Module1.xd((global::vtkObjectBase *) tempArg1.ToPointer());
		if((IntPtr) arg1==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkExporter *) global::Module1.ww((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.xb(arg0, arg1);
	}

	public unsafe vtkRenderWindow GetInput() {
		global::vtkExporter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkExporter *) global::Module1.ww((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkRenderWindow * ret = global::Module1.xc(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// Each GetInput call creates a new vtkRenderWindow wrapper, so compare results through
		// GetNativePointer rather than by reference.
		vtkRenderWindow _ret = new vtkRenderWindow(__ret, false);
		return _ret;
	}

	public unsafe vtkExporter() : base(false) {
		bool tempOk = false;
		// The try/finally with tempOk disposes the wrapper if the native object cannot be created
		// or stored, and the exception still propagates.
		try {
			IntPtr ret = new IntPtr((void *) global::Module1.ox());
			SetNativePointer(ret);
			tempOk = true;
		}
		finally {
			if (!tempOk) Dispose(true);
		}
	}

	public vtkExporter(bool donothing) :base(donothing) {}


	public vtkExporter(IntPtr native, bool bConst) : base(native, bConst) {
	}

	private void DisposeManagedResources(){
	}

	protected override void Dispose(bool gcDisposing){
		if (gcDisposing){
			// Managed cleanup runs first, and base disposal is in finally so it runs even if that
			// cleanup throws. When gcDisposing is false, only the base runs.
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
