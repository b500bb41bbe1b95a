/*
 * Lets managed code use a native 3D text actor held in m_instance for three things: reading its
 * class name, creating a new instance and converting a general vtkObject to this type. Every path
 * converts the native pointer through Module1.bba and stops with ApplicationException on zero.
 * Dispose runs an empty hook and then the base cleanup.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public  class  vtkTextActor3D  : vtkProp3D 
	{
		#region Methods
			
		public  string GetClassName()
		{
			unsafe
			{
				global::vtkTextActor3D* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bba(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.om(((global::vtkObjectBase*)__native));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  vtkTextActor3D NewInstance()
		{
			unsafe
			{
				global::vtkTextActor3D* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bba(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.bbb(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTextActor3D(native__result, false);}
		}
		
		/// <summary>
		/// o is converted with Module1.pp and checked for zero. That pointer then goes through bba,
		/// and the result is wrapped in a new vtkTextActor3D with bConst false.
		/// </summary>
		public static new vtkTextActor3D SafeDownCast( vtkObject o)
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
				
				var __result = global::Module1.bba(((global::vtkObjectBase*)__native_o));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTextActor3D(native__result, false);}
		}
		#endregion
		
		#region Constructors
		
		public vtkTextActor3D() : base (false)
		{
			bool __allocating = false;
			try {

				unsafe
				{
					// Module1.bbc creates the native object. If it or SetNativePointer throws, the
					// finally block disposes the wrapper so no half-built instance escapes.
					IntPtr native = new System.IntPtr((void*)global::Module1.bbc());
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

		public vtkTextActor3D([MarshalAs(UnmanagedType.I1)] bool donothing) : base(donothing)
		{
		}
		
		public vtkTextActor3D(IntPtr native, [MarshalAs(UnmanagedType.I1)] bool bConst) : base(native, bConst)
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
				
				// The try/finally makes base.Dispose(true) run even if the hook throws.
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
