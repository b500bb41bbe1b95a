/*
 * Wraps a native scalars-to-colors painter and exposes two kinds of members. Instance methods
 * check m_instance through Module1.wf, throwing ApplicationException on zero, and then make one
 * native call. Static accessors return information keys and need no instance at all. The lookup
 * table goes in through SetLookupTable and comes back out through GetLookupTable, each time as a
 * wrapper. Every key accessor builds a new managed wrapper per call, so compare keys by
 * GetNativePointer rather than by reference.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkScalarsToColorsPainter : vtkPainter {

	/// <summary>
	/// Instance members start with the same m_instance check through wf; the static key accessors
	/// below skip it.
	/// </summary>
	public unsafe string GetClassName() {
		global::vtkScalarsToColorsPainter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkScalarsToColorsPainter *) global::Module1.wf((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		sbyte *ret = global::Module1.om((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		string _ret = Marshal.PtrToStringAnsi(__ret);
		return _ret;
	}

	public unsafe vtkScalarsToColorsPainter NewInstance() {
		global::vtkScalarsToColorsPainter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkScalarsToColorsPainter *) global::Module1.wf((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkScalarsToColorsPainter * ret = global::Module1.aym(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		vtkScalarsToColorsPainter _ret = new vtkScalarsToColorsPainter(__ret, false);
		return _ret;
	}

	/// <summary>
	/// o's pointer must pass pp, then wf, before it is wrapped. A null o throws
	/// NullReferenceException at GetNativePointer.
	/// </summary>
	public static unsafe vtkScalarsToColorsPainter SafeDownCast(vtkObject o) {
		global::vtkObject *arg0=null;
		IntPtr tempArg0 =	o.GetNativePointer();
		arg0 = (global::vtkObject *) global::Module1.pp((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkScalarsToColorsPainter * ret = global::Module1.wf((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		vtkScalarsToColorsPainter _ret = new vtkScalarsToColorsPainter(__ret, false);
		return _ret;
	}

	/// <summary>
	/// Static and independent of m_instance. The pointer from ayo is wrapped as it is returned,
	/// with false as the second argument, and each call returns a new wrapper.
	/// </summary>
	public static unsafe vtkInformationIntegerKey USE_LOOKUP_TABLE_SCALAR_RANGE() {
		global::vtkInformationIntegerKey * ret = global::Module1.ayo();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	/// <summary>
	/// Typed as vtkInformationDoubleVectorKey, unlike the integer keys around it, so it must be
	/// used with the double-vector key API.
	/// </summary>
	public static unsafe vtkInformationDoubleVectorKey SCALAR_RANGE() {
		global::vtkInformationDoubleVectorKey * ret = global::Module1.ayp();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationDoubleVectorKey _ret = new vtkInformationDoubleVectorKey(__ret, false);
		return _ret;
	}

	public static unsafe vtkInformationIntegerKey SCALAR_MODE() {
		global::vtkInformationIntegerKey * ret = global::Module1.ayq();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	public static unsafe vtkInformationIntegerKey COLOR_MODE() {
		global::vtkInformationIntegerKey * ret = global::Module1.ayr();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	/// <summary>
	/// The same pattern as the other integer keys; only the entry point, ays, differs.
	/// </summary>
	public static unsafe vtkInformationIntegerKey INTERPOLATE_SCALARS_BEFORE_MAPPING() {
		global::vtkInformationIntegerKey * ret = global::Module1.ays();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	/// <summary>
	/// Typed as vtkInformationObjectBaseKey, so the value stored under it is an object rather than
	/// a number.
	/// </summary>
	public static unsafe vtkInformationObjectBaseKey LOOKUP_TABLE() {
		global::vtkInformationObjectBaseKey * ret = global::Module1.ayt();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationObjectBaseKey _ret = new vtkInformationObjectBaseKey(__ret, false);
		return _ret;
	}

	public unsafe void SetLookupTable(vtkScalarsToColors lut) {
		global::vtkScalarsToColorsPainter *arg0=null;
		global::vtkScalarsToColors *arg1=null;
		// lut is checked through alp before m_instance is checked through wf. A null lut raises
		// NullReferenceException before the instance is read.
		IntPtr tempArg1 = lut.GetNativePointer();
		arg1 = (global::vtkScalarsToColors *) global::Module1.alp((global::vtkObjectBase *) tempArg1.ToPointer());
		if((IntPtr) arg1==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkScalarsToColorsPainter *) global::Module1.wf((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.ayu(arg0, arg1);
	}

	public unsafe vtkScalarsToColors GetLookupTable() {
		global::vtkScalarsToColorsPainter *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkScalarsToColorsPainter *) global::Module1.wf((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkScalarsToColors * ret = global::Module1.ayv(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// The result is always typed as vtkScalarsToColors, and a new wrapper is created per call,
		// so a reference comparison with the object given to SetLookupTable fails.
		vtkScalarsToColors _ret = new vtkScalarsToColors(__ret, false);
		return _ret;
	}

	public static unsafe vtkInformationIntegerKey SCALAR_VISIBILITY() {
		global::vtkInformationIntegerKey * ret = global::Module1.ayw();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	/// <summary>
	/// ARRAY_ACCESS_MODE, ARRAY_ID, ARRAY_COMPONENT and SCALAR_MATERIAL_MODE follow the same
	/// instance-free pattern, each through its own entry point from ayx to azb.
	/// </summary>
	public static unsafe vtkInformationIntegerKey ARRAY_ACCESS_MODE() {
		global::vtkInformationIntegerKey * ret = global::Module1.ayx();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	public static unsafe vtkInformationIntegerKey ARRAY_ID() {
		global::vtkInformationIntegerKey * ret = global::Module1.ayy();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	/// <summary>
	/// The only string-typed key here; it is wrapped as vtkInformationStringKey.
	/// </summary>
	public static unsafe vtkInformationStringKey ARRAY_NAME() {
		global::vtkInformationStringKey * ret = global::Module1.ayz();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationStringKey _ret = new vtkInformationStringKey(__ret, false);
		return _ret;
	}

	public static unsafe vtkInformationIntegerKey ARRAY_COMPONENT() {
		global::vtkInformationIntegerKey * ret = global::Module1.aza();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	public static unsafe vtkInformationIntegerKey SCALAR_MATERIAL_MODE() {
		global::vtkInformationIntegerKey * ret = global::Module1.azb();
		IntPtr __ret = new IntPtr((void *) ret);
		vtkInformationIntegerKey _ret = new vtkInformationIntegerKey(__ret, false);
		return _ret;
	}

	public unsafe vtkScalarsToColorsPainter() : base(false) {
		bool tempOk = false;
		try {
			// If ayn or SetNativePointer throws, tempOk stays false and Dispose(true) runs before
			// the exception propagates.
			IntPtr ret = new IntPtr((void *) global::Module1.ayn());
			SetNativePointer(ret);
			tempOk = true;
		}
		finally {
			if (!tempOk) Dispose(true);
		}
	}

	public vtkScalarsToColorsPainter(bool donothing) :base(donothing) {}


	/// <summary>
	/// Wraps an existing pointer; NewInstance and SafeDownCast use this constructor.
	/// </summary>
	public vtkScalarsToColorsPainter(IntPtr native, bool bConst) : base(native, bConst) {
	}

	private void DisposeManagedResources(){
	}

	protected override void Dispose(bool gcDisposing){
		// Base disposal is in finally so it runs even if managed cleanup throws. When gcDisposing
		// is false, only the base version runs.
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
