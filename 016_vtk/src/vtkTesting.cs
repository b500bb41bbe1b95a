/*
 * Lets managed code drive a native testing helper held in m_instance. It can read the class name,
 * data root, temp directory and valid-image file name, record and clear arguments, query flags,
 * and compare two data arrays or two data sets against a tolerance. Each instance method turns
 * m_instance into a typed pointer with Module1.bao and throws ApplicationException on a zero
 * result. Object arguments are converted before m_instance, so a bad argument fails first. Strings
 * coming back are copied into managed strings. Strings going in are copied into unmanaged ANSI
 * memory that is freed once the native call returns.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public  class  vtkTesting  : vtkObject 
	{
		#region Methods
			
		public  string GetClassName()
		{
			unsafe
			{
				global::vtkTesting* __native;
				
				System.IntPtr __ptr = m_instance;
				// If bao gives zero, the method throws before Module1.om runs, so no name is read.
				__native = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.om(((global::vtkObjectBase*)__native));
				IntPtr native__result = new System.IntPtr((void*) __result);
				// Each call builds a new managed string from the native ANSI text.
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  vtkTesting NewInstance()
		{
			unsafe
			{
				global::vtkTesting* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.bap(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTesting(native__result, false);}
		}
		
		/// <summary>
		/// The new modifier hides any inherited SafeDownCast, so calling it through vtkTesting
		/// returns this type. The argument must give a nonzero pointer from Module1.pp, and that
		/// pointer is then passed through bao and wrapped with bConst false.
		/// </summary>
		public static new vtkTesting SafeDownCast( vtkObject o)
		{
			unsafe
			{
				global::vtkObject* __native_o;
				
				IntPtr ___ptr0 = ((vtkObjectBase) o).GetNativePointer();
				__native_o = global::Module1.pp(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_o) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.bao(((global::vtkObjectBase*)__native_o));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTesting(native__result, false);}
		}
		
		/// <summary>
		/// daA, then daB, go through Module1.agk, and after them the instance goes through bao. Any
		/// zero result throws before the comparison. tol and the three pointers go to Module1.bar,
		/// and its int result comes back unchanged.
		/// </summary>
		public  int CompareAverageOfL2Norm( vtkDataArray daA,  vtkDataArray daB,  double tol)
		{
			unsafe
			{
				global::vtkTesting* __native_this;
				global::vtkDataArray* __native_daA;
				global::vtkDataArray* __native_daB;
				
				IntPtr ___ptr0 = ((vtkObjectBase) daA).GetNativePointer();
				__native_daA = global::Module1.agk(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_daA) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				IntPtr ___ptr1 = ((vtkObjectBase) daB).GetNativePointer();
				__native_daB = global::Module1.agk(((global::vtkObjectBase*)___ptr1.ToPointer()));
				if ((((IntPtr)  __native_daB) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				return global::Module1.bar(__native_this, __native_daA, __native_daB, tol);}
		}
		
		/// <summary>
		/// Uses the same Module1.bar as the array overload, but here the data sets are converted
		/// with Module1.pl. The native pointer types decide which bar overload the compiler binds.
		/// </summary>
		public  int CompareAverageOfL2Norm( vtkDataSet pdA,  vtkDataSet pdB,  double tol)
		{
			unsafe
			{
				global::vtkTesting* __native_this;
				global::vtkDataSet* __native_pdA;
				global::vtkDataSet* __native_pdB;
				
				IntPtr ___ptr0 = ((vtkObjectBase) pdA).GetNativePointer();
				__native_pdA = global::Module1.pl(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_pdA) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				IntPtr ___ptr1 = ((vtkObjectBase) pdB).GetNativePointer();
				__native_pdB = global::Module1.pl(((global::vtkObjectBase*)___ptr1.ToPointer()));
				if ((((IntPtr)  __native_pdB) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				return global::Module1.bar(__native_this, __native_pdA, __native_pdB, tol);}
		}
		
		/// <summary>
		/// The returned text is copied with PtrToStringAnsi, so a zero pointer from bas comes back
		/// as null, not as an empty string.
		/// </summary>
		public  string GetValidImageFileName()
		{
			unsafe
			{
				global::vtkTesting* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.bas(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  void AddArgument(string argv)
		{
			unsafe
			{
				global::vtkTesting* __native_this;
				
				// StringToHGlobalAnsi allocates unmanaged memory that only FreeHGlobal releases. A
				// null argv gives IntPtr.Zero, and that is what bat then receives.
				IntPtr ___ptr0 = Marshal.StringToHGlobalAnsi(argv);
				sbyte* __native_argv = (sbyte*) ___ptr0.ToPointer();
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.bat(__native_this, __native_argv);
				// The buffer is freed right after bat returns, so the text pointer is valid only
				// for the duration of that call.
				IntPtr native__native_argv = new System.IntPtr((void*) __native_argv);
				Marshal.FreeHGlobal(native__native_argv);}
		}
		
		/// <summary>
		/// Needs no input. Only the instance conversion can throw here before bau runs.
		/// </summary>
		public  void CleanArguments()
		{
			unsafe
			{
				global::vtkTesting* __native_this;
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.bau(__native_this);}
		}
		
		public  string GetDataRoot()
		{
			unsafe
			{
				global::vtkTesting* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// Follows the same path as GetValidImageFileName but calls bav, and it builds a
				// new managed string on every call.
				var __result = global::Module1.bav(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  string GetTempDirectory()
		{
			unsafe
			{
				global::vtkTesting* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// Like GetDataRoot, except that the text comes from Module1.baw.
				var __result = global::Module1.baw(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  int IsValidImageSpecified()
		{
			unsafe
			{
				global::vtkTesting* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// The int from bax is returned as is. This wrapper does not turn it into a bool.
				return global::Module1.bax(__native);}
		}
		
		public  int IsInteractiveModeSpecified()
		{
			unsafe
			{
				global::vtkTesting* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				return global::Module1.bay(__native);}
		}
		
		public  int IsFlagSpecified(string flag)
		{
			unsafe
			{
				global::vtkTesting* __native_this;
				
				IntPtr ___ptr0 = Marshal.StringToHGlobalAnsi(flag);
				sbyte* __native_flag = (sbyte*) ___ptr0.ToPointer();
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bao(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// The result is kept in __result0 so the unmanaged flag buffer can be freed before
				// the method returns.
				int __result0 = global::Module1.baz(__native_this, __native_flag);
				IntPtr native_flag = new System.IntPtr((void*) __native_flag);
				Marshal.FreeHGlobal(native_flag);
				return __result0;}
		}
		#endregion
		
		#region Constructors
		
		public vtkTesting() : base (false)
		{
			bool __allocating = false;
			try {

				unsafe
				{
					// Module1.baq supplies the native object, and SetNativePointer stores it. A
					// throw from either step leaves __allocating false, so the finally block
					// disposes this instance.
					IntPtr native = new System.IntPtr((void*)global::Module1.baq());
					SetNativePointer(native);
				}
				__allocating = true;
			} finally {
				if (!__allocating)
				{
					Dispose(true);
				}
			}
		}

		public vtkTesting([MarshalAs(UnmanagedType.I1)] bool donothing) : base(donothing)
		{
		}
		
		public vtkTesting(IntPtr native, [MarshalAs(UnmanagedType.I1)] bool bConst) : base(native, bConst)
		{
		}
		#endregion
		
		#region Destructors
		void __wbframework_destructor()
		{
		}
		
		protected override void Dispose([MarshalAs(UnmanagedType.I1)] bool disposing)
		{
			if (disposing)
			{
				
				try
				{
					// The hook is empty, so base.Dispose does all the cleanup. It is placed in
					// finally so that it runs even if the hook throws.
					__wbframework_destructor();
				}
				finally
				{
					base.Dispose(true);
				}
				return;
			}
			
			base.Dispose(disposing);
		}
		#endregion
	}
}
