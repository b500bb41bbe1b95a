/*
 * Lets managed code use a native textured 2D actor held in m_instance, with calls to read its
 * class name, create a new instance and convert a vtkObject to this type. Each path converts the
 * native pointer through Module1.bde and throws ApplicationException on a zero result.
 * Construction and disposal follow the same guarded pattern used by the other wrappers here.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public  class  vtkTexturedActor2D  : vtkActor2D 
	{
		#region Methods
			
		public  string GetClassName()
		{
			unsafe
			{
				global::vtkTexturedActor2D* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bde(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.om(((global::vtkObjectBase*)__native));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  vtkTexturedActor2D NewInstance()
		{
			unsafe
			{
				global::vtkTexturedActor2D* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bde(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// bdf gets the checked pointer of this instance, and the pointer it returns is
				// wrapped with bConst false.
				var __result = global::Module1.bdf(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTexturedActor2D(native__result, false);}
		}
		
		/// <summary>
		/// new hides any inherited SafeDownCast. o must give a nonzero pointer from Module1.pp, and
		/// that pointer is passed through bde and wrapped.
		/// </summary>
		public static new vtkTexturedActor2D SafeDownCast( vtkObject o)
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
				
				var __result = global::Module1.bde(((global::vtkObjectBase*)__native_o));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTexturedActor2D(native__result, false);}
		}
		#endregion
		
		#region Constructors
		
		public vtkTexturedActor2D() : base (false)
		{
			bool __allocating = false;
			try {

				unsafe
				{
					// Module1.bdg creates the native object. If it or SetNativePointer throws,
					// __allocating stays false and the finally block disposes the wrapper.
					IntPtr native = new System.IntPtr((void*)global::Module1.bdg());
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

		public vtkTexturedActor2D([MarshalAs(UnmanagedType.I1)] bool donothing) : base(donothing)
		{
		}
		
		public vtkTexturedActor2D(IntPtr native, [MarshalAs(UnmanagedType.I1)] bool bConst) : base(native, bConst)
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
				
				// base.Dispose(true) is in finally, so it runs even if the empty hook throws.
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
