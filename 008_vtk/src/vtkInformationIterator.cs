/*
 * Wraps a native information-iterator object for managed callers. Each instance method first
 * converts the stored native pointer with Module1.aqe, throws ApplicationException when that gives
 * null, and then calls a single native routine. A wrapper either allocates its own native object
 * in the parameterless constructor or adopts an existing pointer. Disposal always ends in the base
 * class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
	public class vtkInformationIterator : vtkObject
	{
		public unsafe string GetClassName()
		{
			global::vtkInformationIterator* instance = Module1.aqe((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The char pointer that comes back is read as ANSI text up to its first zero byte.
			// PtrToStringAnsi builds a new managed string, so the result does not share memory
			// with the native buffer.
			sbyte* ptr = Module1.wg((global::vtkObjectBase*)instance);
			global::System.IntPtr intPtr = new global::System.IntPtr((void*)ptr);
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intPtr);
		}

		public unsafe vtkInformationIterator NewInstance()
		{
			global::vtkInformationIterator* instance = Module1.aqe((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkInformationIterator* ptr = Module1.aqf(instance);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			// The native result is wrapped with bConst set to false. Each call builds a new
			// managed wrapper.
			return new global::vtk.vtkInformationIterator(native, false);
		}

		public static unsafe vtkInformationIterator SafeDownCast(vtkObject o)
		{
			global::System.IntPtr nativePointer = o.GetNativePointer();
			global::vtkObject* obj = Module1.xc((global::vtkObjectBase*)nativePointer.ToPointer());
			if (obj == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Only the Module1.xc result is checked for null. The pointer from Module1.aqe is
			// wrapped as it is returned.
			global::vtkInformationIterator* ptr = Module1.aqe((global::vtkObjectBase*)obj);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationIterator(native, false);
		}

		public unsafe void InitTraversal()
		{
			global::vtkInformationIterator* instance = Module1.aqe((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Forwards straight to Module1.aqg with the checked pointer and changes no managed
			// state.
			Module1.aqg(instance);
		}

		public unsafe vtkInformationIterator() : base(false)
		{
			// flag becomes true only after SetNativePointer returns. If allocation or storing
			// throws, the finally block sees false and calls base.Dispose(true) before the
			// exception leaves the constructor.
			bool flag = false;
			try
			{
				global::System.IntPtr native = new global::System.IntPtr((void*)Module1.aqh());
				base.SetNativePointer(native);
				flag = true;
			}
			finally
			{
				if (!flag)
				{
					base.Dispose(true);
				}
			}
		}

		public vtkInformationIterator([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
		{
		}

		public vtkInformationIterator(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
		{
		}

		protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
		{
			if (disposing)
			{
				// The empty try still routes through finally, so base.Dispose(true) runs. The
				// return stops base.Dispose(false) from running as well.
				try
				{
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			base.Dispose(false);
		}
	}
}
