/*
 * Wraps a native object that turns polygonal data into an image stencil. Each method casts
 * m_instance to the native type through Module1, throwing ApplicationException on null. Results
 * that are native objects come back inside new managed wrappers.
 */
namespace vtk {
	public class vtkPolyDataToImageStencil : vtkImageStencilSource {
		/// <summary>
		/// The class name is copied into a managed string; a null pointer gives null.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkPolyDataToImageStencil* native = global::Module1.vtkPolyDataToImageStencil_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* name = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(name));
		}
		
		/// <summary>
		/// Wraps the pointer from the native NewInstance call, not m_instance.
		/// </summary>
		public unsafe vtkPolyDataToImageStencil NewInstance() {
			global::vtkPolyDataToImageStencil* native = global::Module1.vtkPolyDataToImageStencil_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPolyDataToImageStencil* instance = global::Module1.vtkPolyDataToImageStencil_NewInstance(native);
			return new vtkPolyDataToImageStencil(new System.IntPtr(instance), false);
		}
		
		/// <summary>
		/// Checks that o casts to a native vtkObject, throwing if not, then casts that pointer to
		/// this type and wraps it.
		/// </summary>
		public unsafe static vtkPolyDataToImageStencil SafeDownCast(vtkObject o) {
			System.IntPtr pointer = o.GetNativePointer();
			global::vtkObject* obj = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
			if (obj == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPolyDataToImageStencil* native = global::Module1.vtkPolyDataToImageStencil_SafeDownCast((global::vtkObjectBase*)obj);
			return new vtkPolyDataToImageStencil(new System.IntPtr(native), false);
		}
		
		/// <summary>
		/// The native input is wrapped as a vtkPolyData, constructed with false as bConst.
		/// </summary>
		public unsafe vtkPolyData GetInput() {
			global::vtkPolyDataToImageStencil* native = global::Module1.vtkPolyDataToImageStencil_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPolyData* input = global::Module1.vtkPolyDataToImageStencil_GetInput(native);
			return new vtkPolyData(new System.IntPtr(input), false);
		}
		
		/// <summary>
		/// A throw from vtkPolyDataToImageStencil_New or SetNativePointer leaves constructed false,
		/// so the finally block calls base.Dispose(true).
		/// </summary>
		public unsafe vtkPolyDataToImageStencil() : base(false)  {
			bool constructed = false;
			
			try {
				base.SetNativePointer(new System.IntPtr(global::Module1.vtkPolyDataToImageStencil_New()));
				constructed = true;
			} finally {
				if (!constructed) {
					base.Dispose(true);
				}
			}
		}
		
		public vtkPolyDataToImageStencil([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)  {
		}
		
		/// <summary>
		/// Adopts an existing native pointer.
		/// </summary>
		public vtkPolyDataToImageStencil(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)  {
		}
		
		protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
			base.Dispose(disposing);
		}
	}
}
