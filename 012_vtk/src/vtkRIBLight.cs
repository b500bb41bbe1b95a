/*
 * Wraps a native RIB light with the same limited set of members: class name, new instance, casting
 * and construction. Each instance method casts m_instance to the native light type through Module1
 * and throws ApplicationException on null.
 */
namespace vtk {
	public class vtkRIBLight : vtkLight {
		/// <summary>
		/// The class name is copied out as ANSI text; a null pointer gives a null string.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkRIBLight* native = global::Module1.vtkRIBLight_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* name = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(name));
		}
		
		/// <summary>
		/// The new wrapper holds the pointer from vtkRIBLight_NewInstance, not m_instance, and
		/// passes false as bConst.
		/// </summary>
		public unsafe vtkRIBLight NewInstance() {
			global::vtkRIBLight* native = global::Module1.vtkRIBLight_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkRIBLight* instance = global::Module1.vtkRIBLight_NewInstance(native);
			return new vtkRIBLight(new System.IntPtr(instance), false);
		}
		
		/// <summary>
		/// o must first cast to a native vtkObject, or ApplicationException is thrown; that pointer
		/// is then cast to the light type and wrapped.
		/// </summary>
		public unsafe static vtkRIBLight SafeDownCast(vtkObject o) {
			System.IntPtr pointer = o.GetNativePointer();
			global::vtkObject* obj = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
			if (obj == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkRIBLight* native = global::Module1.vtkRIBLight_SafeDownCast((global::vtkObjectBase*)obj);
			return new vtkRIBLight(new System.IntPtr(native), false);
		}
		
		/// <summary>
		/// If vtkRIBLight_New or SetNativePointer throws, constructed remains false and the finally
		/// block calls base.Dispose(true).
		/// </summary>
		public unsafe vtkRIBLight() : base(false)  {
			bool constructed = false;
			
			try {
				base.SetNativePointer(new System.IntPtr(global::Module1.vtkRIBLight_New()));
				constructed = true;
			} finally {
				if (!constructed) {
					base.Dispose(true);
				}
			}
		}
		
		public vtkRIBLight([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)  {
		}
		
		public vtkRIBLight(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)  {
		}
		
		protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
			base.Dispose(disposing);
		}
	}
}
