/*
 * Bridges managed code and native objects in several ways. Pointer downcasts return a typed
 * pointer or throw when the conversion yields zero. A native command object keeps a callback and a
 * client-data object in GCHandles stored at fixed offsets, and event dispatch reads them back to
 * call the managed delegate. A GCHandle-backed string slot records which module-loading step is
 * running, so a failure handler can report that step's message. The remaining routines reset
 * startup flags, count loaded domains with interlocked operations and run exit callbacks, with the
 * last domain to unload doing the final cleanup, and allocate the atexit function lists.
 */
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Runtime.ConstrainedExecution;
using System.Runtime.InteropServices;
using System.Threading;
using q;

internal partial class Module1
{
	/// <summary>
	/// Casts the handle to the base pointer type and converts it with aih. A zero result throws
	/// ApplicationException, so callers never receive null. pw and th below follow the same pattern
	/// with their own converters.
	/// </summary>
	internal static unsafe vtkExtentTranslator* pn(IntPtr instance)
	{
		vtkExtentTranslator* result = aih((vtkObjectBase*)instance.ToPointer());
		if (0L == (nint)result)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return result;
	}

	internal static unsafe vtkInformationIntegerVectorKey* pw(IntPtr instance)
	{
		vtkInformationIntegerVectorKey* result = aoa((vtkObjectBase*)instance.ToPointer());
		if (0L == (nint)result)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return result;
	}

	internal static unsafe vtkTableExtentTranslator* th(IntPtr instance)
	{
		vtkTableExtentTranslator* result = bmb((vtkObjectBase*)instance.ToPointer());
		if (0L == (nint)result)
		{
			throw new ApplicationException("Could not downcast pointer to native class.");
		}
		return result;
	}

	/// <summary>
	/// Allocates 24 bytes with bwx and constructs the object in place with ti. If ti throws,
	/// constructed stays false and the finally block frees the block through bwy, so a half-built
	/// object is not leaked. A null allocation returns null instead of throwing.
	/// </summary>
	internal static unsafe vtk.vtkDotNetCommand* tl()
	{
		vtk.vtkDotNetCommand* ptr = (vtk.vtkDotNetCommand*)bwx(24u);
		bool constructed = false;
		vtk.vtkDotNetCommand* result;
		try
		{
			if (ptr != null)
			{
				result = ti(ptr);
				constructed = true;
			}
			else
			{
				result = (vtk.vtkDotNetCommand*)0;
				constructed = true;
			}
		}
		finally
		{
			if (!constructed)
			{
				___CxxCallUnwindDelDtor((delegate*<void*, void>)(&bwy), ptr);
			}
		}
		return result;
	}

	internal static unsafe void tm(vtk.vtkDotNetCommand* instance, vtk.vtkDotNetCallback cb)
	{
		// The 32-bit word at offset 16 holds the callback's GCHandle. Only the handle's target is
		// replaced, so the handle must already be allocated. tn does the same for client data at
		// offset 20.
		IntPtr value = new IntPtr(*(int*)((nint)instance + 16));
		GCHandle handle = (GCHandle)value;
		handle.Target = cb;
	}

	internal static unsafe void tn(vtk.vtkDotNetCommand* instance, object data)
	{
		IntPtr value = new IntPtr(*(int*)((nint)instance + 20));
		GCHandle handle = (GCHandle)value;
		handle.Target = data;
	}

	/// <summary>
	/// Wraps the native caller in a non-const vtkObject. If the callback handle at offset 16 has no
	/// target, the event is dropped. Otherwise the delegate receives the caller wrapper, the event
	/// id, the client-data target from offset 20 and the raw call-data pointer.
	/// </summary>
	internal static unsafe void tp(vtk.vtkDotNetCommand* instance, vtkObject* caller, uint eventId, void* callData)
	{
		IntPtr ptr = new IntPtr(caller);
		vtk.vtkObject o = new vtk.vtkObject(ptr, bConst: false);
		IntPtr callbackValue = new IntPtr(*(int*)((nint)instance + 16));
		GCHandle callbackHandle = (GCHandle)callbackValue;
		vtk.vtkDotNetCallback callback = (vtk.vtkDotNetCallback)callbackHandle.Target;
		if (null != callback)
		{
			IntPtr callDataPtr = new IntPtr(callData);
			IntPtr dataValue = new IntPtr(*(int*)((nint)instance + 20));
			GCHandle dataHandle = (GCHandle)dataValue;
			object target = dataHandle.Target;
			IntPtr invokeValue = new IntPtr(*(int*)((nint)instance + 16));
			GCHandle invokeHandle = (GCHandle)invokeValue;
			((vtk.vtkDotNetCallback)invokeHandle.Target).Invoke(o, eventId, target, callDataPtr);
		}
	}

	[DebuggerStepThrough]
	internal static unsafe void tq(bb* instance)
	{
		// Frees the handle held in the first word and zeroes that word. vi reads a zero word as
		// "no handle".
		IntPtr value = new IntPtr(*(int*)instance);
		GCHandle handle = (GCHandle)value;
		handle.Free();
		*(int*)instance = 0;
	}

	[return: MarshalAs(UnmanagedType.U1)]
	internal static bool tr()
	{
		// Returns true when the DllMain reason is uint.MaxValue or the vcclrit reason is anything
		// but uint.MaxValue. Otherwise it returns true only for a DllMain reason other than 0 and
		// 1. For example, reason 1 with the vcclrit reason at MaxValue gives false.
		if (__native_dllmain_reason == uint.MaxValue)
		{
			return true;
		}
		if (((__native_vcclrit_reason != uint.MaxValue) ? 1 : 0) != 0)
		{
			return true;
		}
		return (__native_dllmain_reason != 1 && __native_dllmain_reason != 0) ? true : false;
	}

	internal static unsafe int ts(void* cookie)
	{
		GC.KeepAlive(int.MaxValue);
		return 0;
	}

	[return: MarshalAs(UnmanagedType.U1)]
	internal static bool tv()
	{
		// True when tt() holds and om is clear, or when tu() holds, op is clear and native startup
		// is still uninitialized.
		if (((tt() && !om) || (tu() && !op && __native_startup_state == __enative_startup_state.__uninitialized)) ? true : false)
		{
			return true;
		}
		return false;
	}

	/// <summary>
	/// tx, ty and tz clear oe, nu and nz. ua through ud each return one loading-state field to
	/// NotLoading.
	/// </summary>
	internal static void tx()
	{
		oe = 0;
	}

	internal static void ty()
	{
		nu = 0;
	}

	internal static void tz()
	{
		nz = false;
	}

	internal static void ua()
	{
		oh = Progress.State.NotLoading;
	}

	internal static void ub()
	{
		oc = Progress.State.NotLoading;
	}

	internal static void uc()
	{
		ok = Progress.State.NotLoading;
	}

	internal static void ud()
	{
		nx = Progress.State.NotLoading;
	}

	internal static unsafe void uf(LanguageSupport* instance)
	{
		// The message is stored before tw runs, so a handler reading the slot through uw reports
		// this step if tw throws.
		uv((bf*)instance, "The C++ module failed to load while attempting to initialize the default appdomain.\n");
		tw();
	}

	[DebuggerStepThrough]
	internal static unsafe void uj(LanguageSupport* instance)
	{
		uv((bf*)instance, "The C++ module failed to load during registration for the unload events.\n");
		// Registers uo as the handler passed to bxc, after storing this step's failure message.
		bxc(new EventHandler(uo));
	}

	internal static void ul()
	{
		_app_exit_callback();
	}

	/// <summary>
	/// Runs the exit callbacks and clears om. Only when ou is set does it call _cexit, return
	/// native startup to uninitialized and clear ou. It clears op in every case and returns 0.
	/// </summary>
	internal static unsafe int um(void* cookie)
	{
		_exit_callback();
		om = false;
		if (ou)
		{
			_cexit();
			__native_startup_state = __enative_startup_state.__uninitialized;
			ou = false;
		}
		op = false;
		return 0;
	}

	[PrePrepareMethod]
	[ReliabilityContract(Consistency.WillNotCorruptState, Cer.Success)]
	internal static void uo(object source, EventArgs arguments)
	{
		// Does nothing unless oe is nonzero. The exchange on nu lets only the first call proceed.
		// The decrement of oq detects the last domain, which also calls un after the app exit
		// callback.
		if (oe != 0)
		{
			if (Interlocked.Exchange(ref nu, 1) == 0)
			{
				bool isLastDomain = Interlocked.Decrement(ref oq) == 0;
				_app_exit_callback();
				if (isLastDomain)
				{
					un();
				}
			}
		}
	}

	[ReliabilityContract(Consistency.WillNotCorruptState, Cer.Success)]
	[DebuggerStepThrough]
	internal static unsafe void up(LanguageSupport* instance, Exception innerException)
	{
		try
		{
			// Undoes the oq increment from a failed load, running un if this was the last domain.
			// An exception raised during this cleanup is handed to bxb together with the original
			// exception.
			bool isLastDomain = Interlocked.Decrement(ref oq) == 0;
			ul();
			if (isLastDomain)
			{
				un();
			}
		}
		catch (Exception ex)
		{
			bxb(innerException, ex);
		}
	}

	[DebuggerStepThrough]
	[ReliabilityContract(Consistency.WillNotCorruptState, Cer.Success)]
	internal static unsafe void uq(LanguageSupport* instance)
	{
		// The increment sits in the finally block of an empty try inside a constrained region.
		// This keeps the increment and the flag together, so the catch decrements only when the
		// count was actually raised. The failure is then reported through bwz with whichever step
		// message is currently in the slot.
		bool incremented = false;
		RuntimeHelpers.PrepareConstrainedRegions();
		try
		{
			uv((bf*)instance, "The C++ module failed to load.\n");
			RuntimeHelpers.PrepareConstrainedRegions();
			try
			{
			}
			finally
			{
				Interlocked.Increment(ref oq);
				incremented = true;
			}
			uk(instance);
		}
		catch (Exception ex)
		{
			if (incremented)
			{
				up(instance, ex);
			}
			bwz(uw((bf*)instance), ex);
		}
	}

	internal static unsafe LanguageSupport* ur(LanguageSupport* instance)
	{
		ut((bf*)instance);
		return instance;
	}

	internal static unsafe void us(LanguageSupport* instance)
	{
		uu((bf*)instance);
	}

	[DebuggerStepThrough]
	internal static unsafe bf* ut(bf* instance)
	{
		// Allocates a GCHandle with a null target and stores its 32-bit value in the first word.
		// This must run before uv or uw use the slot, and uu frees it.
		IntPtr value = (IntPtr)GCHandle.Alloc(null);
		*(int*)instance = value.ToInt32();
		return instance;
	}

	[DebuggerStepThrough]
	internal static unsafe void uu(bf* instance)
	{
		IntPtr value = new IntPtr(*(int*)instance);
		GCHandle handle = (GCHandle)value;
		handle.Free();
		*(int*)instance = 0;
	}

	[DebuggerStepThrough]
	internal static unsafe bf* uv(bf* instance, string t)
	{
		IntPtr value = new IntPtr(*(int*)instance);
		GCHandle handle = (GCHandle)value;
		handle.Target = t;
		return instance;
	}

	/// <summary>
	/// Returns the slot's current target cast to string, which is the last message set by uv.
	/// </summary>
	internal static unsafe string uw(bf* instance)
	{
		IntPtr value = new IntPtr(*(int*)instance);
		GCHandle handle = (GCHandle)value;
		return (string)handle.Target;
	}

	internal static unsafe void vb()
	{
		// Registers vc with the app-domain atexit list.
		_atexit_m_appdomain((delegate*<void>)(&vc));
	}

	[DebuggerStepThrough]
	[return: MarshalAs(UnmanagedType.U1)]
	internal static bool vf()
	{
		// Calls uy only when uz reports false. It then returns uz again, so the result reflects
		// the state after at most one attempt.
		if (!uz())
		{
			uy();
		}
		return uz();
	}

	[DebuggerStepThrough]
	internal static unsafe int _initatexit_m()
	{
		bool expected = true;
		int result = 0;
		if (vf() == expected)
		{
			// Allocates 128 bytes, which is 32 slots of 4 bytes each, matching pa = 32. The begin
			// pointer pb and the end pointer pc start equal, meaning the list is empty. Returns 1
			// on success and 0 when vf fails.
			IntPtr block = Marshal.AllocHGlobal(128);
			pb = (delegate*<void>*)_encode_pointer(block.ToPointer());
			pc = pb;
			pa = 32u;
			result = 1;
		}
		return result;
	}

	[DebuggerStepThrough]
	internal static unsafe int _initatexit_app_domain()
	{
		// Same list setup as above, except this version returns 1 even when vf fails.
		if (vf() == true)
		{
			IntPtr block = Marshal.AllocHGlobal(128);
			__onexitbegin_app_domain = (delegate*<void>*)_encode_pointer(block.ToPointer());
			__onexitend_app_domain = __onexitbegin_app_domain;
			__exit_list_size_app_domain = 32u;
		}
		return 1;
	}

	[DebuggerStepThrough]
	internal static unsafe ValueType vi(bj* instance)
	{
		// A zero word means no handle, and the method returns null. Otherwise it returns the
		// GCHandle built from the word, boxed.
		uint num = (uint)(*(int*)instance);
		if (num != 0)
		{
			IntPtr value = new IntPtr(num);
			return (ValueType)GCHandle.FromIntPtr(value);
		}
		return null;
	}

	[DebuggerStepThrough]
	internal static ModuleHandle vk()
	{
		return typeof(ThisModule).Module.ModuleHandle;
	}

	[DebuggerStepThrough]
	internal static unsafe delegate*<void*> vl(delegate*<void*> methodToken)
	{
		// Uses the pointer value as a metadata token, resolves it in this module and returns the
		// method's native function pointer.
		return (delegate*<void*>)vk().ResolveMethodHandle((int)methodToken).GetFunctionPointer()
			.ToPointer();
	}
}
