/*
 * Lets managed code use a native text mapper held in m_instance. It can read the class name,
 * create or convert instances, copy another mapper into this one, count the lines in a string, and
 * set a font size from a viewport and target size. Every mapper pointer, this one and any
 * argument, is checked through Module1.bby, and a zero result throws ApplicationException. A
 * string input is copied into unmanaged ANSI memory and freed right after the native call.
 * SetConstrainedFontSize is static and never reads m_instance.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public  class  vtkTextMapper  : vtkMapper2D 
	{
		#region Methods
			
		public  string GetClassName()
		{
			unsafe
			{
				global::vtkTextMapper* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bby(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.om(((global::vtkObjectBase*)__native));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  vtkTextMapper NewInstance()
		{
			unsafe
			{
				global::vtkTextMapper* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bby(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.bbz(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTextMapper(native__result, false);}
		}
		
		/// <summary>
		/// new hides any inherited SafeDownCast. The vtkObject pointer must pass Module1.pp, and
		/// its bby result is wrapped with bConst false.
		/// </summary>
		public static new vtkTextMapper SafeDownCast( vtkObject o)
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
				
				var __result = global::Module1.bby(((global::vtkObjectBase*)__native_o));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTextMapper(native__result, false);}
		}
		
		public  void ShallowCopy( vtkTextMapper tm)
		{
			unsafe
			{
				global::vtkTextMapper* __native_this;
				global::vtkTextMapper* __native_tm;
				
				// tm is converted first with the same bby check used for this object. A null tm
				// therefore throws NullReferenceException before m_instance is read.
				IntPtr ___ptr0 = tm.GetNativePointer();
				__native_tm = global::Module1.bby(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_tm) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bby(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.bcb(__native_this, __native_tm);}
		}
		
		public  int GetNumberOfLines(string input)
		{
			unsafe
			{
				global::vtkTextMapper* __native_this;
				
				// A null input becomes IntPtr.Zero, and bcc receives that null pointer.
				IntPtr ___ptr0 = Marshal.StringToHGlobalAnsi(input);
				sbyte* __native_input = (sbyte*) ___ptr0.ToPointer();
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bby(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// The count is saved before FreeHGlobal so the buffer can be released before the
				// method returns.
				int __result0 = global::Module1.bcc(__native_this, __native_input);
				IntPtr native_input = new System.IntPtr((void*) __native_input);
				Marshal.FreeHGlobal(native_input);
				return __result0;}
		}
		
		/// <summary>
		/// Static, so there is no instance to convert. arg0 goes through bby and arg1 through
		/// Module1.qg. Either conversion can throw, and arg0 is tried first. targetWidth,
		/// targetHeight and both pointers go to bcd unchanged, and its int result is returned.
		/// </summary>
		public static  int SetConstrainedFontSize( vtkTextMapper arg0,  vtkViewport arg1,  int targetWidth,  int targetHeight)
		{
			unsafe
			{
				global::vtkViewport* __native_arg1;
				global::vtkTextMapper* __native_arg0;
				
				IntPtr ___ptr0 = arg0.GetNativePointer();
				__native_arg0 = global::Module1.bby(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_arg0) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				IntPtr ___ptr1 = ((vtkObjectBase) arg1).GetNativePointer();
				__native_arg1 = global::Module1.qg(((global::vtkObjectBase*)___ptr1.ToPointer()));
				if ((((IntPtr)  __native_arg1) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				return global::Module1.bcd(__native_arg0, __native_arg1, targetWidth, targetHeight);}
		}
		#endregion
		
		#region Constructors
		
		public vtkTextMapper() : base (false)
		{
			bool __allocating = false;
			try {

				unsafe
				{
					// Module1.bca supplies the native object. The finally block disposes this
					// wrapper if that step or SetNativePointer throws.
					IntPtr native = new System.IntPtr((void*)global::Module1.bca());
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

		public vtkTextMapper([MarshalAs(UnmanagedType.I1)] bool donothing) : base(donothing)
		{
		}
		
		public vtkTextMapper(IntPtr native, [MarshalAs(UnmanagedType.I1)] bool bConst) : base(native, bConst)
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
				
				// The hook is empty, and base.Dispose(true) in finally always runs when disposing.
				try
				{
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
