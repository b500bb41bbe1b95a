/*
 * Wraps a native filter that projects a path onto terrain given as image data, producing polygonal
 * output. Set the terrain with SetSource, and choose the projection with one of three mode
 * setters; each setter takes no argument and forwards to its own Module1 function. Every method
 * casts m_instance to the native type through Module1 and throws ApplicationException on null.
 * Native objects returned to managed code are wrapped in new wrappers constructed with false.
 */
namespace vtk {
	public class vtkProjectedTerrainPath : vtkPolyDataAlgorithm {
		/// <summary>
		/// The class name is copied into a managed string; a null pointer gives null.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* name = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(name));
		}
		
		/// <summary>
		/// Wraps the pointer returned by vtkProjectedTerrainPath_NewInstance.
		/// </summary>
		public unsafe vtkProjectedTerrainPath NewInstance() {
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkProjectedTerrainPath* instance = global::Module1.vtkProjectedTerrainPath_NewInstance(native);
			return new vtkProjectedTerrainPath(new System.IntPtr(instance), false);
		}
		
		/// <summary>
		/// o must first cast to a native vtkObject or ApplicationException is thrown. That pointer
		/// is then cast to this type and wrapped.
		/// </summary>
		public unsafe static vtkProjectedTerrainPath SafeDownCast(vtkObject o) {
			System.IntPtr pointer = o.GetNativePointer();
			global::vtkObject* obj = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
			if (obj == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)obj);
			return new vtkProjectedTerrainPath(new System.IntPtr(native), false);
		}
		
		/// <summary>
		/// source is cast to a native vtkImageData before this object is cast, so a wrong source
		/// type throws before the filter is touched. A null source throws NullReferenceException at
		/// GetNativePointer.
		/// </summary>
		public unsafe void SetSource(vtkImageData source) {
			System.IntPtr sourcePointer = source.GetNativePointer();
			global::vtkImageData* nativeSource = global::Module1.vtkImageData_SafeDownCast((global::vtkObjectBase*)sourcePointer.ToPointer());
			if (nativeSource == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkProjectedTerrainPath_SetSource(native, nativeSource);
		}
		
		/// <summary>
		/// Returns a new vtkImageData wrapper around the native source pointer, not the managed
		/// object passed to SetSource.
		/// </summary>
		public unsafe vtkImageData GetSource() {
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkImageData* source = global::Module1.vtkProjectedTerrainPath_GetSource(native);
			return new vtkImageData(new System.IntPtr(source), false);
		}
		
		/// <summary>
		/// Each of the three mode setters calls its own Module1 function with no value, so the mode
		/// is chosen by which method is called.
		/// </summary>
		public unsafe void SetProjectionModeToSimple() {
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkProjectedTerrainPath_SetProjectionModeToSimple(native);
		}
		
		/// <summary>
		/// Same pattern as SetProjectionModeToSimple, forwarding to the NonOccluded native setter.
		/// </summary>
		public unsafe void SetProjectionModeToNonOccluded() {
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkProjectedTerrainPath_SetProjectionModeToNonOccluded(native);
		}
		
		/// <summary>
		/// Same pattern again, forwarding to the Hug native setter.
		/// </summary>
		public unsafe void SetProjectionModeToHug() {
			global::vtkProjectedTerrainPath* native = global::Module1.vtkProjectedTerrainPath_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkProjectedTerrainPath_SetProjectionModeToHug(native);
		}
		
		/// <summary>
		/// If vtkProjectedTerrainPath_New or SetNativePointer throws, constructed is still false
		/// and the finally block calls base.Dispose(true).
		/// </summary>
		public unsafe vtkProjectedTerrainPath() : base(false)  {
			bool constructed = false;
			
			try {
				base.SetNativePointer(new System.IntPtr(global::Module1.vtkProjectedTerrainPath_New()));
				constructed = true;
			} finally {
				if (!constructed) {
					base.Dispose(true);
				}
			}
		}
		
		public vtkProjectedTerrainPath([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)  {
		}
		
		/// <summary>
		/// Adopts an existing native pointer; GetSource and the other wrapper-returning methods
		/// pass false as bConst.
		/// </summary>
		public vtkProjectedTerrainPath(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)  {
		}
		
		protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
			base.Dispose(disposing);
		}
	}
}
