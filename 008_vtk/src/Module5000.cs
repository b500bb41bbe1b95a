/*
 * Provides managed wrappers around native objects. vtkObjectBase stores the native address and a
 * const flag. Each derived call first downcasts that address with a Module1 converter and throws
 * ApplicationException on a zero result. String arguments are copied into unmanaged ANSI buffers
 * and freed after the native call returns. Default constructors create a native object with we and
 * attach it through SetNativePointer, disposing when that fails. Dispose chains down to
 * vtkObjectBase, which calls bxe when disposing explicitly and bxf from the finalizer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk;

public partial class vtkObjectBase : IDisposable
{
	/// <summary>
	/// Address of the wrapped native object; zero until a constructor or SetNativePointer sets it.
	/// </summary>
	protected IntPtr m_instance;

	/// <summary>
	/// Marks a read-only wrapper; GetNativePointer hides the address when this is set.
	/// </summary>
	protected bool m_const;

	public unsafe string GetClassName()
	{
		// wg returns a native ANSI string, which is copied into a managed string.
		IntPtr ptr = new IntPtr(Module1.wg((global::vtkObjectBase*)m_instance.ToPointer()));
		return Marshal.PtrToStringAnsi(ptr);
	}

	public unsafe static int IsTypeOf(string name)
	{
		// The name is copied to an unmanaged ANSI buffer that is freed after azr returns.
		IntPtr hglobal = Marshal.StringToHGlobalAnsi(name);
		sbyte* text = (sbyte*)hglobal.ToPointer();
		int result = Module1.azr(text);
		IntPtr ptr = new IntPtr(text);
		Marshal.FreeHGlobal(ptr);
		return result;
	}

	public unsafe int GetReferenceCount()
	{
		return Module1.azq((global::vtkObjectBase*)m_instance.ToPointer());
	}

	public unsafe void SetReferenceCount(int arg0)
	{
		Module1.azs((global::vtkObjectBase*)m_instance.ToPointer(), arg0);
	}

	public virtual IntPtr GetNativePointer()
	{
		// A const wrapper yields IntPtr.Zero here, while GetNativeConstPointer returns the address
		// either way.
		if (m_const)
		{
			return IntPtr.Zero;
		}
		return m_instance;
	}

	public virtual IntPtr GetNativeConstPointer()
	{
		return m_instance;
	}

	public vtkObjectBase(IntPtr ptr, [MarshalAs(UnmanagedType.U1)] bool bConst)
	{
		// Attaches an existing native object without creating one, recording bConst.
		SetNativePointer(ptr, bConst, false);
	}

	/// <summary>
	/// Leaves m_instance at zero so a derived constructor can attach its own native object.
	/// </summary>
	public vtkObjectBase([MarshalAs(UnmanagedType.U1)] bool donothing)
	{
	}

	public vtkObjectBase()
	{
	}

	public void SetNativePointer(IntPtr ptr)
	{
		IntPtr native = ptr;
		string name = GetType().Name;
		// A zero pointer throws with the runtime type name, for example "Could not create class
		// vtkObject from null native pointer.". Success clears m_const and registers the wrapper.
		if (IntPtr.Zero == ptr)
		{
			throw new ApplicationException($"Could not create class {name} from null native pointer.");
		}
		m_instance = native;
		m_const = false;
		RegisterWrapper();
	}

	protected virtual void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
	{
		// An explicit Dispose runs bxe; the finalizer path runs bxf.
		if (disposing)
		{
			bxe();
			return;
		}
		bxf();
	}

	public void Dispose()
	{
		Dispose(true);
		// Prevents the finalizer, and with it bxf, from also running after bxe.
		GC.SuppressFinalize(this);
	}
}
public partial class vtkObject : vtkObjectBase
{
	public unsafe new string GetClassName()
	{
		IntPtr instancePtr = m_instance;
		// Downcasts with xc; a zero result throws rather than passing null to wg.
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr ptr = new IntPtr(Module1.wg((global::vtkObjectBase*)native));
		return Marshal.PtrToStringAnsi(ptr);
	}

	public unsafe vtkObject NewInstance()
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		// aze creates a new native object from this one, and it is wrapped as a non-const
		// vtkObject.
		IntPtr created = new IntPtr(Module1.aze(native));
		return new vtkObject(created, bConst: false);
	}

	public unsafe static vtkObject SafeDownCast(vtkObject o)
	{
		// Reads GetNativePointer rather than m_instance, so a const wrapper supplies a zero
		// address. xc is applied twice, and the second result is wrapped.
		IntPtr nativePointer = o.GetNativePointer();
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)nativePointer.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr downcast = new IntPtr(Module1.xc((global::vtkObjectBase*)native));
		return new vtkObject(downcast, bConst: false);
	}

	public unsafe byte GetDebug()
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.azg(native);
	}

	public unsafe void SetDebug(byte debugFlag)
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		Module1.azh(native, debugFlag);
	}

	public static void BreakOnError()
	{
		Module1.azi();
	}

	public static void SetGlobalWarningDisplay(int val)
	{
		Module1.azj(val);
	}

	public static void GlobalWarningDisplayOn()
	{
		// Same as SetGlobalWarningDisplay(1); GlobalWarningDisplayOff passes 0.
		Module1.azj(1);
	}

	public static void GlobalWarningDisplayOff()
	{
		Module1.azj(0);
	}

	public static int GetGlobalWarningDisplay()
	{
		return Module1.azk();
	}

	public unsafe void RemoveObserver(uint tag)
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		Module1.azm(native, tag);
	}

	public unsafe void RemoveObservers(string @event)
	{
		// The buffer is freed only after azn finishes with it. The uint overload below passes the
		// numeric event id directly.
		IntPtr hglobal = Marshal.StringToHGlobalAnsi(@event);
		sbyte* text = (sbyte*)hglobal.ToPointer();
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		Module1.azn(native, text);
		IntPtr ptr = new IntPtr(text);
		Marshal.FreeHGlobal(ptr);
	}

	public unsafe void RemoveObservers(uint @event)
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		Module1.azn(native, @event);
	}

	public unsafe void RemoveAllObservers()
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		Module1.azp(native);
	}

	public unsafe int HasObserver(string @event)
	{
		IntPtr hglobal = Marshal.StringToHGlobalAnsi(@event);
		sbyte* text = (sbyte*)hglobal.ToPointer();
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		// HasObserver and InvokeEvent return azo's and azf's result, and the string forms copy the
		// result out before freeing the buffer.
		int result = Module1.azo(native, text);
		IntPtr ptr = new IntPtr(text);
		Marshal.FreeHGlobal(ptr);
		return result;
	}

	public unsafe int HasObserver(uint @event)
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.azo(native, @event);
	}

	public unsafe int InvokeEvent(string @event)
	{
		IntPtr hglobal = Marshal.StringToHGlobalAnsi(@event);
		sbyte* text = (sbyte*)hglobal.ToPointer();
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		int result = Module1.azf(native, text);
		IntPtr ptr = new IntPtr(text);
		Marshal.FreeHGlobal(ptr);
		return result;
	}

	public unsafe int InvokeEvent(uint @event)
	{
		IntPtr instancePtr = m_instance;
		global::vtkObject* native = Module1.xc((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.azf(native, @event);
	}

	public unsafe vtkObject()
		: base(false)
	{
		// base(false) skips attaching a pointer. If we yields zero, SetNativePointer throws,
		// constructed stays false and the finally block disposes the half-built wrapper.
		bool constructed = false;
		try
		{
			IntPtr native = new IntPtr(Module1.we());
			SetNativePointer(native);
			constructed = true;
		}
		finally
		{
			if (!constructed)
			{
				base.Dispose(true);
			}
		}
	}

	public vtkObject([MarshalAs(UnmanagedType.U1)] bool donothing)
		: base(donothing)
	{
	}

	public vtkObject(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		: base(native, bConst)
	{
	}

	private void bxg()
	{
	}

	protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
	{
		if (disposing)
		{
			// bxg runs first, and the finally block ensures the base cleanup still runs even after
			// the early return or an exception from bxg.
			try
			{
				bxg();
				return;
			}
			finally
			{
				base.Dispose(true);
			}
		}
		base.Dispose(false);
	}
}
public class vtkAbstractArray : vtkObject
{
	public unsafe new string GetClassName()
	{
		IntPtr instancePtr = m_instance;
		// Array wrappers downcast with vq; vr, vs, vt and the other calls below receive the
		// converted pointer.
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr ptr = new IntPtr(Module1.wg((global::vtkObjectBase*)native));
		return Marshal.PtrToStringAnsi(ptr);
	}

	public unsafe new vtkAbstractArray NewInstance()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr created = new IntPtr(Module1.vr(native));
		// vr's new native object is wrapped as a non-const vtkAbstractArray.
		return new vtkAbstractArray(created, bConst: false);
	}

	public static int GetDataTypeSize(int type)
	{
		return Module1.wh(type);
	}

	public unsafe int GetNumberOfComponents()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.vs(native);
	}

	public unsafe int GetNumberOfTuples()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.vt(native);
	}

	public unsafe void Reset()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		Module1.vu(native);
	}

	public unsafe int GetSize()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.vv(native);
	}

	public unsafe int GetMaxId()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.vw(native);
	}

	public unsafe static vtkAbstractArray CreateArray(int dataType)
	{
		// wi creates a native array for dataType, wrapped non-const.
		IntPtr created = new IntPtr(Module1.wi(dataType));
		return new vtkAbstractArray(created, bConst: false);
	}

	public unsafe vtkInformation GetInformation()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		// The returned information object is wrapped non-const.
		IntPtr information = new IntPtr(Module1.wj(native));
		return new vtkInformation(information, false);
	}

	[return: MarshalAs(UnmanagedType.U1)]
	public unsafe bool HasInformation()
	{
		IntPtr instancePtr = m_instance;
		global::vtkAbstractArray* native = Module1.vq((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return Module1.vx(native);
	}

	public unsafe vtkAbstractArray()
		: base(false)
	{
		bool constructed = false;
		try
		{
			// Creates the native object with we, the same call vtkObject's constructor uses.
			IntPtr native = new IntPtr(Module1.we());
			SetNativePointer(native);
			constructed = true;
		}
		finally
		{
			if (!constructed)
			{
				base.Dispose(true);
			}
		}
	}

	public vtkAbstractArray([MarshalAs(UnmanagedType.U1)] bool donothing)
		: base(donothing)
	{
	}

	public vtkAbstractArray(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		: base(native, bConst)
	{
	}

	private void bxh()
	{
	}

	protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
	{
		// Unlike vtkObject, nothing runs before the base cleanup.
		if (disposing)
		{
			try
			{
				return;
			}
			finally
			{
				base.Dispose(true);
			}
		}
		base.Dispose(false);
	}
}
public class vtkArrayIterator : vtkObject
{
	public unsafe new string GetClassName()
	{
		IntPtr instancePtr = m_instance;
		// Iterator wrappers downcast with yg; yh creates the new instance wrapped below.
		global::vtkArrayIterator* native = Module1.yg((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr ptr = new IntPtr(Module1.wg((global::vtkObjectBase*)native));
		return Marshal.PtrToStringAnsi(ptr);
	}

	public unsafe new vtkArrayIterator NewInstance()
	{
		IntPtr instancePtr = m_instance;
		global::vtkArrayIterator* native = Module1.yg((global::vtkObjectBase*)instancePtr.ToPointer());
		if (0L == (nint)native)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		IntPtr created = new IntPtr(Module1.yh(native));
		return new vtkArrayIterator(created, bConst: false);
	}

	public unsafe vtkArrayIterator()
		: base(false)
	{
		bool constructed = false;
		try
		{
			IntPtr native = new IntPtr(Module1.we());
			SetNativePointer(native);
			constructed = true;
		}
		finally
		{
			if (!constructed)
			{
				base.Dispose(true);
			}
		}
	}

	public vtkArrayIterator([MarshalAs(UnmanagedType.U1)] bool donothing)
		: base(donothing)
	{
	}

	public vtkArrayIterator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		: base(native, bConst)
	{
	}

	private void bxi()
	{
	}

	protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
	{
		if (disposing)
		{
			// bxi runs before the base cleanup, which the finally block guarantees.
			try
			{
				bxi();
				return;
			}
			finally
			{
				base.Dispose(true);
			}
		}
		base.Dispose(false);
	}
}
