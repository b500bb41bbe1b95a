/*
 * Wraps a native label mapper in a managed object that keeps the native address in m_instance and
 * inherits the labeled data mapper methods. Each instance method first passes m_instance through
 * Module1.wr and throws ApplicationException on a zero result, so no native call is made without
 * that check. Only then does the method make its one native call. Native objects come back as new
 * wrappers, and strings come back as managed copies.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkDynamic2DLabelMapper : vtkLabeledDataMapper {

	public unsafe string GetClassName() {
		global::vtkDynamic2DLabelMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkDynamic2DLabelMapper *) global::Module1.wr((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		// PtrToStringAnsi reads the returned pointer as ANSI text up to its terminator and copies
		// it, so the returned string does not depend on the native buffer afterwards.
		sbyte *ret = global::Module1.om((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		string _ret = Marshal.PtrToStringAnsi(__ret);
		return _ret;
	}

	public unsafe vtkDynamic2DLabelMapper NewInstance() {
		global::vtkDynamic2DLabelMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkDynamic2DLabelMapper *) global::Module1.wr((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkDynamic2DLabelMapper * ret = global::Module1.ws(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// A new wrapper is built on every call, with false as the second constructor argument, so
		// two calls never return the same managed object.
		vtkDynamic2DLabelMapper _ret = new vtkDynamic2DLabelMapper(__ret, false);
		return _ret;
	}

	public static unsafe vtkDynamic2DLabelMapper SafeDownCast(vtkObject o) {
		global::vtkObject *arg0=null;
		// A null o raises NullReferenceException here, before any native call is made.
		IntPtr tempArg0 =	o.GetNativePointer();
		arg0 = (global::vtkObject *) global::Module1.pp((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkDynamic2DLabelMapper * ret = global::Module1.wr((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		vtkDynamic2DLabelMapper _ret = new vtkDynamic2DLabelMapper(__ret, false);
		return _ret;
	}

	public unsafe void SetPriorityArrayName(string name) {
		global::vtkDynamic2DLabelMapper *arg0=null;
		// The name is copied into an unmanaged ANSI buffer before the instance check runs. A null
		// name gives a zero pointer, which FreeHGlobal later ignores.
		sbyte *arg1=null;IntPtr arg1_1 = Marshal.StringToHGlobalAnsi(name);
		arg1 = (sbyte *) arg1_1.ToPointer();
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkDynamic2DLabelMapper *) global::Module1.wr((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.wv(arg0, arg1);
		// The buffer is freed as soon as wv returns, so the pointer handed to it is valid only for
		// the length of that call.
		IntPtr ___arg1 = new IntPtr((void *) arg1);Marshal.FreeHGlobal(___arg1);
	}

	public unsafe vtkDynamic2DLabelMapper() : base(false) {
		bool tempOk = false;
		// If creating the native object or storing its pointer throws, tempOk stays false. The
		// finally block then disposes the half-built wrapper before the exception leaves the
		// constructor.
		try {
			IntPtr ret = new IntPtr((void *) global::Module1.wu());
			SetNativePointer(ret);
			tempOk = true;
		}
		finally {
			if (!tempOk) Dispose(true);
		}
	}

	public vtkDynamic2DLabelMapper(bool donothing) :base(donothing) {}


	public vtkDynamic2DLabelMapper(IntPtr native, bool bConst) : base(native, bConst) {
	}

	private void DisposeManagedResources(){
	}

	protected override void Dispose(bool gcDisposing){
		if (gcDisposing){
			// Base disposal sits in finally, so it still runs if the managed cleanup throws.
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
