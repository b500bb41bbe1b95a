/*
 * Gives managed code a handle on a native vector of information objects. Each method converts the
 * stored pointer with Module1.aoh, fails with ApplicationException on null, and passes counting,
 * resizing, element access and copying to native routines. GetInformationObject returns a new
 * vtkInformation wrapper around the native element pointer. Copy checks the source and then this
 * vector before the native copy runs. No count or element is cached on the managed side, so each
 * read goes back to native code.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
	public class vtkInformationVector : vtkObject
	{
		public unsafe string GetClassName()
		{
			global::vtkInformationVector* instance = Module1.aoh((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The returned ANSI bytes are copied into a new managed string by PtrToStringAnsi.
			sbyte* ptr = Module1.wg((global::vtkObjectBase*)instance);
			global::System.IntPtr intPtr = new global::System.IntPtr((void*)ptr);
			return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(intPtr);
		}

		public unsafe vtkInformationVector NewInstance()
		{
			global::vtkInformationVector* instance = Module1.aoh((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The result of Module1.asg is wrapped with bConst false, giving the caller a new
			// managed vtkInformationVector.
			global::vtkInformationVector* ptr = Module1.asg(instance);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationVector(native, false);
		}

		public static unsafe vtkInformationVector SafeDownCast(vtkObject o)
		{
			global::System.IntPtr nativePointer = o.GetNativePointer();
			// Only this first conversion is checked for null. The Module1.aoh result below is
			// wrapped as returned.
			global::vtkObject* obj = Module1.xc((global::vtkObjectBase*)nativePointer.ToPointer());
			if (obj == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkInformationVector* ptr = Module1.aoh((global::vtkObjectBase*)obj);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformationVector(native, false);
		}

		public unsafe int GetNumberOfInformationObjects()
		{
			global::vtkInformationVector* instance = Module1.aoh((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The count comes from Module1.ash on every call, and nothing is stored in the
			// wrapper.
			return Module1.ash(instance);
		}

		public unsafe void SetNumberOfInformationObjects(int n)
		{
			global::vtkInformationVector* instance = Module1.aoh((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// n is passed unchanged to Module1.asj. No managed range check is applied to it.
			Module1.asj(instance, n);
		}

		public unsafe vtkInformation GetInformationObject(int index)
		{
			global::vtkInformationVector* instance = Module1.aoh((global::vtkObjectBase*)base.m_instance.ToPointer());
			if (instance == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// index reaches native code without a managed bounds check. Each call wraps the
			// returned pointer in a new vtkInformation with bConst false, even when the index is
			// repeated.
			global::vtkInformation* ptr = Module1.asl(instance, index);
			global::System.IntPtr native = new global::System.IntPtr((void*)ptr);
			return new global::vtk.vtkInformation(native, false);
		}

		public unsafe void Copy(vtkInformationVector from, int deep)
		{
			// from is resolved before this instance, so a source that fails conversion throws
			// before this vector is looked at.
			global::System.IntPtr nativePointer = from.GetNativePointer();
			global::vtkInformationVector* source = Module1.aoh((global::vtkObjectBase*)nativePointer.ToPointer());
			if (source == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// This instance's own pointer gets the same null check as the source, so both must
			// convert before any copying starts.
			global::System.IntPtr mInstance = this.m_instance;
			global::vtkInformationVector* target = Module1.aoh((global::vtkObjectBase*)mInstance.ToPointer());
			if (target == null)
			{
				throw new global::System.ApplicationException("Could not downcast pointer to native class.");
			}
			// This vector's pointer is passed first and from's second. deep goes through as a
			// plain int, and the managed side gives no meaning to its value.
			Module1.aso(target, source, deep);
		}

		public unsafe vtkInformationVector() : base(false)
		{
			// flag marks a completed SetNativePointer. If Module1.asi or the store throws, the
			// finally block calls base.Dispose(true) so the wrapper is not left half set up.
			bool flag = false;
			try
			{
				global::System.IntPtr native = new global::System.IntPtr((void*)Module1.asi());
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

		public vtkInformationVector([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
		{
		}

		public vtkInformationVector(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
		{
		}

		private void ReleaseManaged()
		{
		}

		protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
		{
			if (disposing)
			{
				try
				{
					// Runs before the base cleanup. The enclosing try/finally still calls
					// base.Dispose(true) if this throws.
					this.ReleaseManaged();
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			// When disposing is false, ReleaseManaged is skipped and only base.Dispose(false)
			// runs.
			base.Dispose(false);
		}
	}
}
