/*
 * Lets managed code work with a native shader device adapter held in m_instance: read its class
 * name, create a new instance and attach a shader program. Each method first turns m_instance into
 * a typed native pointer through Module1.baa and throws ApplicationException when that gives zero.
 * It then hands the typed pointer to a single Module1 call.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public  class  vtkShaderDeviceAdapter  : vtkObject 
	{
		#region Methods
			
		public  string GetClassName()
		{
			unsafe
			{
				global::vtkShaderDeviceAdapter* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.baa(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.om(((global::vtkObjectBase*)__native));
				IntPtr native__result = new System.IntPtr((void*) __result);
				// PtrToStringAnsi copies the native ANSI text into a new managed string, so the
				// caller gets its own copy, and a zero pointer gives null.
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  vtkShaderDeviceAdapter NewInstance()
		{
			unsafe
			{
				global::vtkShaderDeviceAdapter* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.baa(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.bab(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkShaderDeviceAdapter(native__result, false);}
		}
		
		public  void SetShaderProgram( vtkShaderProgram pgm)
		{
			unsafe
			{
				global::vtkShaderDeviceAdapter* __native_this;
				global::vtkShaderProgram* __native_pgm;
				
				// pgm is converted before this object is, so a null pgm throws
				// NullReferenceException at the cast before m_instance is read.
				IntPtr ___ptr0 = ((vtkObjectBase) pgm).GetNativePointer();
				__native_pgm = global::Module1.bad(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_pgm) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.baa(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.bac(__native_this, __native_pgm);}
		}
		#endregion
		
		#region Constructors
		
		public vtkShaderDeviceAdapter() : base (false)
		{
			// __allocating becomes true only after SetNativePointer returns. If Module1.ox or
			// SetNativePointer throws, the finally block disposes the partly built wrapper before
			// the exception leaves the constructor.
			bool __allocating = false;
			try {

				unsafe
				{
					IntPtr native = new System.IntPtr((void*)global::Module1.ox());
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

		public vtkShaderDeviceAdapter([MarshalAs(UnmanagedType.I1)] bool donothing) : base(donothing)
		{
		}
		
		public vtkShaderDeviceAdapter(IntPtr native, [MarshalAs(UnmanagedType.I1)] bool bConst) : base(native, bConst)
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
				
				// base.Dispose(true) is in finally so base cleanup still runs if the hook throws.
				// The return keeps the call at the end of the method from running a second time.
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
