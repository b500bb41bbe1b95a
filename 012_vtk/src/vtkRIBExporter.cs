/*
 * Wraps a native RIB exporter, exposing only the name, instance-creation and casting members plus
 * construction. Each instance method casts m_instance to the native exporter type through Module1,
 * throwing ApplicationException on null.
 */
namespace vtk {
	public class vtkRIBExporter : vtkExporter {
		/// <summary>
		/// The native class name is copied into a managed string; a null pointer yields null.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkRIBExporter* native = global::Module1.vtkRIBExporter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* name = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(name));
		}
		
		/// <summary>
		/// The returned wrapper holds the pointer from vtkRIBExporter_NewInstance, built with
		/// bConst false.
		/// </summary>
		public unsafe vtkRIBExporter NewInstance() {
			global::vtkRIBExporter* native = global::Module1.vtkRIBExporter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkRIBExporter* instance = global::Module1.vtkRIBExporter_NewInstance(native);
			return new vtkRIBExporter(new System.IntPtr(instance), false);
		}
		
		/// <summary>
		/// o must cast to a native vtkObject first, or ApplicationException is thrown; that pointer
		/// is then cast to the exporter type and wrapped.
		/// </summary>
		public unsafe static vtkRIBExporter SafeDownCast(vtkObject o) {
			System.IntPtr pointer = o.GetNativePointer();
			global::vtkObject* obj = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
			if (obj == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkRIBExporter* native = global::Module1.vtkRIBExporter_SafeDownCast((global::vtkObjectBase*)obj);
			return new vtkRIBExporter(new System.IntPtr(native), false);
		}
		
		/// <summary>
		/// If vtkRIBExporter_New or SetNativePointer throws, constructed stays false and the
		/// finally block disposes the base part before the exception propagates.
		/// </summary>
		public unsafe vtkRIBExporter() : base(false)  {
			bool constructed = false;
			
			try {
				base.SetNativePointer(new System.IntPtr(global::Module1.vtkRIBExporter_New()));
				constructed = true;
			} finally {
				if (!constructed) {
					base.Dispose(true);
				}
			}
		}
		
		public vtkRIBExporter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)  {
		}
		
		public vtkRIBExporter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)  {
		}
		
		protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
			base.Dispose(disposing);
		}
	}
}
