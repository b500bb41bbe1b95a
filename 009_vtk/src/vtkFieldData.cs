/*
 * Exposes a native field-data object to managed code by forwarding each public method through
 * P/Invoke to an entry point in the vtkDataModelingCsharp530 library. Every instance call first
 * resolves the object's stored pointer (m_instance, held by the vtkObject base) through a native
 * safe downcast. Managed arguments are downcast the same way to the native type each entry point
 * expects, and a zero result at any of these steps throws ApplicationException before the native
 * call runs. String arguments are copied into unmanaged ANSI buffers that are freed after the
 * call, and returned native pointers are wrapped in new managed objects. Construction allocates a
 * native object, and disposal defers to the base class.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	using System.Security;

	public class vtkFieldData : vtk.vtkObject
	{
		/// <summary>
		/// Shared text for every ApplicationException thrown when a native downcast returns a zero
		/// pointer, whether the pointer belongs to this object or to an argument.
		/// </summary>
		private const string DowncastFailedMessage = "Could not downcast pointer to native class.";

		/// <summary>
		/// Each extern binds to one exported function by its exact name, since ExactSpelling stops
		/// the runtime from trying name variants. The numeric suffix in an entry point is part of
		/// that name and must match the export. SuppressUnmanagedCodeSecurity skips the per-call
		/// security stack walk.
		/// </summary>
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_SafeDownCast_20", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeFieldDataSafeDownCast(IntPtr o);

		/// <summary>
		/// Downcast to the generic native object type, which SafeDownCast uses as a first check on
		/// its argument before narrowing to field data.
		/// </summary>
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkObject_SafeDownCast", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeObjectSafeDownCast(IntPtr o);

		/// <summary>
		/// Used by AddArray to turn an array wrapper's pointer into the native abstract array type.
		/// </summary>
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkAbstractArray_SafeDownCast", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeAbstractArraySafeDownCast(IntPtr o);

		/// <summary>
		/// Used by GetField to check its id-list argument before the native call.
		/// </summary>
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkIdList_SafeDownCast", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeIdListSafeDownCast(IntPtr o);

		/// <summary>
		/// Turns a failed downcast into an exception: a zero pointer throws ApplicationException
		/// with DowncastFailedMessage, and any other value is returned unchanged. A pointer that
		/// has passed this check is therefore never zero when it reaches a native call.
		/// </summary>
		private static IntPtr RequireNative(IntPtr native)
		{
			if (native == IntPtr.Zero)
			{
				throw new ApplicationException(DowncastFailedMessage);
			}
			return native;
		}

		/// <summary>
		/// Narrows any wrapper's pointer to native field data or throws, and serves both this
		/// object and field-data arguments.
		/// </summary>
		private static IntPtr ToNativeFieldData(IntPtr pointer)
		{
			return RequireNative(NativeFieldDataSafeDownCast(pointer));
		}

		/// <summary>
		/// Resolves this wrapper's own pointer on every call rather than caching it. Each public
		/// method below therefore pays one native downcast, and it throws if m_instance is zero or
		/// is not field data.
		/// </summary>
		private IntPtr GetNativeFieldData()
		{
			return ToNativeFieldData(m_instance);
		}

		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetClassName_18", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private unsafe static extern sbyte* NativeGetClassName(IntPtr v);
		
		/// <summary>
		/// The returned char pointer is read as ANSI text by PtrToStringAnsi, which yields null for
		/// a zero pointer. The text is copied into a managed string, and the native buffer is not
		/// freed here.
		/// </summary>
		public unsafe string GetClassName()
		{
			IntPtr native = GetNativeFieldData();
			sbyte* result;
			result = NativeGetClassName(native);
			return Marshal.PtrToStringAnsi((IntPtr)result);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_NewInstance_19", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeNewInstance(IntPtr v);
		
		/// <summary>
		/// The new native object is wrapped with false as the second constructor argument, as every
		/// other wrapper this class returns is.
		/// </summary>
		public unsafe vtkFieldData NewInstance()
		{
			IntPtr native = GetNativeFieldData();
			IntPtr result;
			result = NativeNewInstance(native);
			return new vtkFieldData(result, false);
		}
		
		/// <summary>
		/// Has two steps with different failure modes. If o's pointer cannot be seen as a native
		/// object at all, the first step throws. If the second step returns zero, the method
		/// returns null instead. For example, a wrapper whose object passes the first check but is
		/// not field data gives null, not an exception. A null o throws NullReferenceException at
		/// GetNativePointer.
		/// </summary>
		public unsafe static vtkFieldData SafeDownCast(vtkObject o)
		{
			IntPtr nativeObject = RequireNative(NativeObjectSafeDownCast(o.GetNativePointer()));
			IntPtr result;
			result = NativeFieldDataSafeDownCast(nativeObject);
			if (result == IntPtr.Zero)
			{
				return null;
			}
			return new vtkFieldData(result, false);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_Allocate_21", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern int NativeAllocate(IntPtr v, int sz, int ext);
		
		/// <summary>
		/// sz and ext are passed straight through, and the native int result is returned without
		/// interpretation.
		/// </summary>
		public unsafe int Allocate(int sz, int ext)
		{
			IntPtr native = GetNativeFieldData();
			return NativeAllocate(native, sz, ext);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_CopyStructure_22", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeCopyStructure(IntPtr v, IntPtr other);
		
		/// <summary>
		/// The argument is downcast before this object, so a bad argument throws before this
		/// instance is resolved. Both failures raise the same ApplicationException.
		/// </summary>
		public unsafe void CopyStructure(vtkFieldData arg0)
		{
			IntPtr nativeOther = ToNativeFieldData(arg0.GetNativePointer());
			IntPtr native = GetNativeFieldData();
			NativeCopyStructure(native, nativeOther);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_AllocateArrays_23", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeAllocateArrays(IntPtr v, int num);
		
		public unsafe void AllocateArrays(int num)
		{
			IntPtr native = GetNativeFieldData();
			NativeAllocateArrays(native, num);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetNumberOfArrays_24", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern int NativeGetNumberOfArrays(IntPtr v);
		
		public unsafe int GetNumberOfArrays()
		{
			IntPtr native = GetNativeFieldData();
			int result;
			result = NativeGetNumberOfArrays(native);
			return result;
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_AddArray_25", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern int NativeAddArray(IntPtr v, IntPtr array);
		
		/// <summary>
		/// The argument only has to downcast to the native abstract array type, not to field data.
		/// The native int result is returned as is.
		/// </summary>
		public unsafe int AddArray(vtkAbstractArray arg0)
		{
			IntPtr nativeArray = RequireNative(NativeAbstractArraySafeDownCast(arg0.GetNativePointer()));
			IntPtr native = GetNativeFieldData();
			int result;
			result = NativeAddArray(native, nativeArray);
			return result;
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetArray_26", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private unsafe static extern IntPtr NativeGetArray(IntPtr v, sbyte* arrayName);
		
		/// <summary>
		/// The name is copied to unmanaged ANSI memory with StringToHGlobalAnsi, passed as a char
		/// pointer, and released with FreeHGlobal right after the native call, so the native side
		/// must not keep that pointer. The returned pointer is wrapped as a vtkDataArray with no
		/// zero check.
		/// </summary>
		public unsafe vtkDataArray GetArray(string arrayName)
		{
			sbyte* nameBuffer;
			IntPtr nameHandle;
			IntPtr result;
			nameHandle = Marshal.StringToHGlobalAnsi(arrayName);
			nameBuffer = (sbyte*)nameHandle;
			IntPtr native = GetNativeFieldData();
			result = NativeGetArray(native, nameBuffer);
			Marshal.FreeHGlobal((IntPtr)nameBuffer);
			return new vtkDataArray(result, false);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetArray_27", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeGetArray(IntPtr v, int i);
		
		/// <summary>
		/// This index overload binds to a different entry point from the name overload and wraps
		/// its result the same way, with no zero check.
		/// </summary>
		public unsafe vtkDataArray GetArray(int i)
		{
			IntPtr native = GetNativeFieldData();
			IntPtr result;
			result = NativeGetArray(native, i);
			return new vtkDataArray(result, false);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetAbstractArray_28", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private unsafe static extern IntPtr NativeGetAbstractArray(IntPtr v, sbyte* arrayName);
		
		/// <summary>
		/// Uses the same buffer handling as GetArray(string), but the result is wrapped as the more
		/// general vtkAbstractArray.
		/// </summary>
		public unsafe vtkAbstractArray GetAbstractArray(string arrayName)
		{
			sbyte* nameBuffer;
			IntPtr nameHandle;
			IntPtr result;
			nameHandle = Marshal.StringToHGlobalAnsi(arrayName);
			nameBuffer = (sbyte*)nameHandle;
			IntPtr native = GetNativeFieldData();
			result = NativeGetAbstractArray(native, nameBuffer);
			Marshal.FreeHGlobal((IntPtr)nameBuffer);
			return new vtkAbstractArray(result, false);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetAbstractArray_29", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeGetAbstractArray(IntPtr v, int i);
		
		/// <summary>
		/// The index goes unchanged to its own entry point, and the result is wrapped as
		/// vtkAbstractArray with no zero check.
		/// </summary>
		public unsafe vtkAbstractArray GetAbstractArray(int i)
		{
			IntPtr native = GetNativeFieldData();
			IntPtr result;
			result = NativeGetAbstractArray(native, i);
			return new vtkAbstractArray(result, false);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_HasArray_30", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private unsafe static extern int NativeHasArray(IntPtr v, sbyte* name);
		
		/// <summary>
		/// Returns the native int unchanged rather than converting it to bool, and the name buffer
		/// is freed before returning.
		/// </summary>
		public unsafe int HasArray(string name)
		{
			sbyte* nameBuffer;
			IntPtr nameHandle;
			int result;
			nameHandle = Marshal.StringToHGlobalAnsi(name);
			nameBuffer = (sbyte*)nameHandle;
			IntPtr native = GetNativeFieldData();
			result = NativeHasArray(native, nameBuffer);
			Marshal.FreeHGlobal((IntPtr)nameBuffer);
			return result;
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetArrayName_31", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private unsafe static extern sbyte* NativeGetArrayName(IntPtr v, int i);
		
		/// <summary>
		/// The native text is copied into a managed string, and a zero pointer from the native side
		/// becomes null.
		/// </summary>
		public unsafe string GetArrayName(int i)
		{
			IntPtr native = GetNativeFieldData();
			sbyte* result;
			result = NativeGetArrayName(native, i);
			return Marshal.PtrToStringAnsi((IntPtr)result);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_CopyFieldOn_32", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private unsafe static extern void NativeCopyFieldOn(IntPtr v, sbyte* name);
		
		/// <summary>
		/// Only the temporary ANSI copy of name crosses to native code, and it is freed once the
		/// call returns.
		/// </summary>
		public unsafe void CopyFieldOn(string name)
		{
			sbyte* nameBuffer;
			IntPtr nameHandle;
			nameHandle = Marshal.StringToHGlobalAnsi(name);
			nameBuffer = (sbyte*)nameHandle;
			IntPtr native = GetNativeFieldData();
			NativeCopyFieldOn(native, nameBuffer);
			Marshal.FreeHGlobal((IntPtr)nameBuffer);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_CopyFieldOff_33", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private unsafe static extern void NativeCopyFieldOff(IntPtr v, sbyte* name);
		
		/// <summary>
		/// Uses the same buffer handling as CopyFieldOn, but binds to its own entry point.
		/// </summary>
		public unsafe void CopyFieldOff(string name)
		{
			sbyte* nameBuffer;
			IntPtr nameHandle;
			nameHandle = Marshal.StringToHGlobalAnsi(name);
			nameBuffer = (sbyte*)nameHandle;
			IntPtr native = GetNativeFieldData();
			NativeCopyFieldOff(native, nameBuffer);
			Marshal.FreeHGlobal((IntPtr)nameBuffer);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_Squeeze_34", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeSqueeze(IntPtr v);
		
		public unsafe void Squeeze()
		{
			IntPtr native = GetNativeFieldData();
			NativeSqueeze(native);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_Reset_35", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeReset(IntPtr v);
		
		public unsafe void Reset()
		{
			IntPtr native = GetNativeFieldData();
			NativeReset(native);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetField_36", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeGetField(IntPtr v, IntPtr ptId, IntPtr f);
		
		/// <summary>
		/// Resolves three pointers in order: the id list, then the target field data, then this
		/// object. Any zero result throws before the native call, so the call never runs with part
		/// of its arguments unchecked.
		/// </summary>
		public unsafe void GetField(vtkIdList ptId, vtkFieldData f)
		{
			IntPtr nativeIdList = RequireNative(NativeIdListSafeDownCast(ptId.GetNativePointer()));
			IntPtr nativeTarget = ToNativeFieldData(f.GetNativePointer());
			IntPtr native = GetNativeFieldData();
			NativeGetField(native, nativeIdList, nativeTarget);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetNumberOfComponents_37", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern int NativeGetNumberOfComponents(IntPtr v);
		
		public unsafe int GetNumberOfComponents()
		{
			IntPtr native = GetNativeFieldData();
			int result;
			result = NativeGetNumberOfComponents(native);
			return result;
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetNumberOfTuples_38", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern int NativeGetNumberOfTuples(IntPtr v);
		
		public unsafe int GetNumberOfTuples()
		{
			IntPtr native = GetNativeFieldData();
			int result;
			result = NativeGetNumberOfTuples(native);
			return result;
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_SetNumberOfTuples_39", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeSetNumberOfTuples(IntPtr v, int number);
		
		public unsafe void SetNumberOfTuples(int number)
		{
			IntPtr native = GetNativeFieldData();
			NativeSetNumberOfTuples(native, number);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_SetTuple_40", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeSetTuple(IntPtr v, int i, int j, IntPtr source);
		
		/// <summary>
		/// source is resolved before this object, and i, j and the source pointer are passed
		/// unchanged to the native call.
		/// </summary>
		public unsafe void SetTuple(int i, int j, vtkFieldData source)
		{
			IntPtr nativeSource = ToNativeFieldData(source.GetNativePointer());
			IntPtr native = GetNativeFieldData();
			NativeSetTuple(native, i, j, nativeSource);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_InsertTuple_41", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeInsertTuple(IntPtr v, int i, int j, IntPtr source);
		
		/// <summary>
		/// Uses the same resolution order as SetTuple; only the entry point differs.
		/// </summary>
		public unsafe void InsertTuple(int i, int j, vtkFieldData source)
		{
			IntPtr nativeSource = ToNativeFieldData(source.GetNativePointer());
			IntPtr native = GetNativeFieldData();
			NativeInsertTuple(native, i, j, nativeSource);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_InsertNextTuple_42", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern int NativeInsertNextTuple(IntPtr v, int j, IntPtr source);
		
		/// <summary>
		/// source is resolved first, and the native int result is returned without checks.
		/// </summary>
		public unsafe int InsertNextTuple(int j, vtkFieldData source)
		{
			IntPtr nativeSource = ToNativeFieldData(source.GetNativePointer());
			IntPtr native = GetNativeFieldData();
			int result;
			result = NativeInsertNextTuple(native, j, nativeSource);
			return result;
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_GetComponent_43", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern double NativeGetComponent(IntPtr v, int i, int j);
		
		/// <summary>
		/// The Obsolete attribute makes callers get a compiler warning. The call still forwards i
		/// and j and returns the native double.
		/// </summary>
		[System.Obsolete("This method declared deprecated")]
		public unsafe double GetComponent(int i, int j)
		{
			IntPtr native = GetNativeFieldData();
			double result;
			result = NativeGetComponent(native, i, j);
			return result;
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_SetComponent_44", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeSetComponent(IntPtr v, int i, int j, double c);
		
		/// <summary>
		/// Marked obsolete like GetComponent; i, j and c are forwarded unchanged.
		/// </summary>
		[System.Obsolete("This method declared deprecated")]
		public unsafe void SetComponent(int i, int j, double c)
		{
			IntPtr native = GetNativeFieldData();
			NativeSetComponent(native, i, j, c);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_InsertComponent_45", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern void NativeInsertComponent(IntPtr v, int i, int j, double c);
		
		/// <summary>
		/// Marked obsolete; the arguments go straight to the native insert entry point.
		/// </summary>
		[System.Obsolete("This method declared deprecated")]
		public unsafe void InsertComponent(int i, int j, double c)
		{
			IntPtr native = GetNativeFieldData();
			NativeInsertComponent(native, i, j, c);
		}
		
		[SuppressUnmanagedCodeSecurity]
		[DllImport("vtkDataModelingCsharp530", EntryPoint = "vtkFieldData_vtkFieldData_46", ExactSpelling = true, PreserveSig = true, SetLastError = false)]
		private static extern IntPtr NativeNew();
		
		/// <summary>
		/// The base is built with false, and then the native object is created and attached with
		/// SetNativePointer. created becomes true only after both steps succeed. If either step
		/// throws, the finally block disposes the half-built wrapper before the exception leaves
		/// the constructor.
		/// </summary>
		public unsafe vtkFieldData()
		: base(false)
		{
			bool created = false;
			try
			{
				IntPtr handle = NativeNew();
				base.SetNativePointer(handle);
				created = true;
			}
			finally
			{
				if (!created)
				{
					base.Dispose(true);
				}
			}
		}
		
		/// <summary>
		/// Passes donothing to the base unchanged and creates no native object here. U1 marshals
		/// the bool as one byte.
		/// </summary>
		public vtkFieldData([MarshalAs(UnmanagedType.U1)] bool donothing)
		: base(donothing)
		{
		}
		
		/// <summary>
		/// Wraps an existing native pointer. Every wrapper this class returns is built through this
		/// constructor with bConst false.
		/// </summary>
		public vtkFieldData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
		: base(native, bConst)
		{
		}
		
		/// <summary>
		/// This class holds no managed state, so this does nothing, but Dispose still calls it
		/// first.
		/// </summary>
		private void ReleaseManagedResources()
		{
		}
		
		/// <summary>
		/// With disposing true, the managed cleanup runs first and base.Dispose(true) follows in a
		/// finally block, so the base disposal happens even if that cleanup throws. With disposing
		/// false, only base.Dispose(false) runs.
		/// </summary>
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			if (disposing)
			{
				try
				{
					ReleaseManagedResources();
				}
				finally
				{
					base.Dispose(true);
				}
			}
			else
			{
				base.Dispose(false);
			}
		}
	}
}
