/*
 * Wraps a native labeled data mapper: a managed object whose native address sits in m_instance.
 * Its methods each check that address through Module1.afv, throwing ApplicationException on zero,
 * and then make a single native call. The input data set comes out and a transform goes in as
 * wrapper objects. The field-data array is chosen by index or by name, and seven argument-free
 * setters choose the label mode. vtkDynamic2DLabelMapper derives from this class, passes its
 * pointer through the IntPtr constructor below and inherits these methods.
 */
namespace vtk {

using System;
using System.Runtime.InteropServices;

public class vtkLabeledDataMapper : vtkMapper2D {

	/// <summary>
	/// Not virtual. A vtkDynamic2DLabelMapper held in a variable of this type therefore runs this
	/// version, which checks the pointer through afv rather than wr.
	/// </summary>
	public unsafe string GetClassName() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		sbyte *ret = global::Module1.om((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		string _ret = Marshal.PtrToStringAnsi(__ret);
		return _ret;
	}

	/// <summary>
	/// Builds a wrapper around the pointer afw returns. The new object is typed as this class even
	/// when the instance is a derived one.
	/// </summary>
	public unsafe vtkLabeledDataMapper NewInstance() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkLabeledDataMapper * ret = global::Module1.afw(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		vtkLabeledDataMapper _ret = new vtkLabeledDataMapper(__ret, false);
		return _ret;
	}

	public static unsafe vtkLabeledDataMapper SafeDownCast(vtkObject o) {
		global::vtkObject *arg0=null;
		IntPtr tempArg0 =	o.GetNativePointer();
		// The pointer of o must pass pp and then afv before a wrapper is built. A null o throws
		// NullReferenceException at GetNativePointer.
		arg0 = (global::vtkObject *) global::Module1.pp((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkLabeledDataMapper * ret = global::Module1.afv((global::vtkObjectBase *) arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		vtkLabeledDataMapper _ret = new vtkLabeledDataMapper(__ret, false);
		return _ret;
	}

	/// <summary>
	/// arrayIndex goes to agg unchanged; this method does no sign or range check, so zero, negative
	/// and large values are all passed through.
	/// </summary>
	public unsafe void SetFieldDataArray(int arrayIndex) {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.agg(arg0, arrayIndex);
	}

	public unsafe void SetFieldDataName(string arrayName) {
		global::vtkLabeledDataMapper *arg0=null;
		// The ANSI copy is made before the instance check. A null arrayName becomes a zero
		// pointer, and FreeHGlobal treats that as a no-op.
		sbyte *arg1=null;IntPtr arg1_1 = Marshal.StringToHGlobalAnsi(arrayName);
		arg1 = (sbyte *) arg1_1.ToPointer();
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.agh(arg0, arg1);
		// The buffer is released immediately after agh returns, so the pointer passed in is valid
		// only for that call.
		IntPtr ___arg1 = new IntPtr((void *) arg1);Marshal.FreeHGlobal(___arg1);
	}

	public unsafe vtkDataSet GetInput() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::vtkDataSet * ret = global::Module1.agi(arg0);
		IntPtr __ret = new IntPtr((void *) ret);
		// The result is always typed as vtkDataSet, whatever the native object's real class, and a
		// new wrapper is created on every call.
		vtkDataSet _ret = new vtkDataSet(__ret, false);
		return _ret;
	}

	/// <summary>
	/// Each SetLabelModeTo method takes no argument and differs from its siblings only in the entry
	/// point it calls: afx here, then afy, afz, aga, agb, agc and agd in order.
	/// </summary>
	public unsafe void SetLabelModeToLabelIds() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.afx(arg0);
	}

	public unsafe void SetLabelModeToLabelScalars() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.afy(arg0);
	}

	public unsafe void SetLabelModeToLabelVectors() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.afz(arg0);
	}

	public unsafe void SetLabelModeToLabelNormals() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.aga(arg0);
	}

	public unsafe void SetLabelModeToLabelTCoords() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.agb(arg0);
	}

	public unsafe void SetLabelModeToLabelTensors() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.agc(arg0);
	}

	/// <summary>
	/// Last of the seven mode setters. Like the others, it changes nothing on the managed side, so
	/// the chosen mode can only be read back through native code.
	/// </summary>
	public unsafe void SetLabelModeToLabelFieldData() {
		global::vtkLabeledDataMapper *arg0=null;
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.agd(arg0);
	}

	public unsafe void SetTransform(vtkTransform t) {
		global::vtkLabeledDataMapper *arg0=null;
		global::vtkTransform *arg1=null;
		// t is checked through ro before m_instance is checked through afv. A null t throws
		// NullReferenceException before the instance is touched.
		IntPtr tempArg1 = t.GetNativePointer();
		arg1 = (global::vtkTransform *) global::Module1.ro((global::vtkObjectBase *) tempArg1.ToPointer());
		if((IntPtr) arg1==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr tempArg0 =	m_instance;
		arg0 = (global::vtkLabeledDataMapper *) global::Module1.afv((global::vtkObjectBase *) tempArg0.ToPointer());
		if((IntPtr) arg0==IntPtr.Zero){
			throw new System.ApplicationException("Could not downcast pointer to native class.");
		}
		global::Module1.agj(arg0, arg1);
	}

	public unsafe vtkLabeledDataMapper() : base(false) {
		bool tempOk = false;
		try {
			// If agf or SetNativePointer throws, tempOk stays false and Dispose(true) runs before
			// the exception leaves the constructor.
			IntPtr ret = new IntPtr((void *) global::Module1.agf());
			SetNativePointer(ret);
			tempOk = true;
		}
		finally {
			if (!tempOk) Dispose(true);
		}
	}

	/// <summary>
	/// Forwards its flag to the base constructor; this body creates no native object.
	/// </summary>
	public vtkLabeledDataMapper(bool donothing) :base(donothing) {}


	/// <summary>
	/// Wraps an existing native pointer. NewInstance, SafeDownCast, GetInput-style wrappers and the
	/// derived label mapper's own constructor all come through here.
	/// </summary>
	public vtkLabeledDataMapper(IntPtr native, bool bConst) : base(native, bConst) {
	}

	private void DisposeManagedResources(){
	}

	protected override void Dispose(bool gcDisposing){
		// DisposeManagedResources is empty, but base disposal is still kept in finally so it runs
		// whatever that method does.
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
