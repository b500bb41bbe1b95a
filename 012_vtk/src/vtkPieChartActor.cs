/*
 * Wraps a native pie chart actor, so managed code can set per-piece colors and labels and read
 * labels back. Each method casts m_instance to the native actor type through Module1 and throws
 * ApplicationException on null before forwarding its arguments. Strings cross the boundary as ANSI
 * text in both directions: copied into unmanaged memory on the way in, and copied out with
 * PtrToStringAnsi on the way back.
 */
namespace vtk {
	public class vtkPieChartActor : vtkActor2D {
		/// <summary>
		/// The class name is copied into a managed string; a null name pointer yields null.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkPieChartActor* native = global::Module1.vtkPieChartActor_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* name = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(name));
		}
		
		public unsafe vtkPieChartActor NewInstance() {
			global::vtkPieChartActor* native = global::Module1.vtkPieChartActor_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPieChartActor* instance = global::Module1.vtkPieChartActor_NewInstance(native);
			return new vtkPieChartActor(new System.IntPtr(instance), false);
		}
		
		/// <summary>
		/// The pointer of o must first cast to a native vtkObject, or ApplicationException is
		/// thrown. Only then is it cast to the pie chart actor type, and that result is wrapped.
		/// </summary>
		public unsafe static vtkPieChartActor SafeDownCast(vtkObject o) {
			System.IntPtr pointer = o.GetNativePointer();
			global::vtkObject* obj = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
			if (obj == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPieChartActor* native = global::Module1.vtkPieChartActor_SafeDownCast((global::vtkObjectBase*)obj);
			return new vtkPieChartActor(new System.IntPtr(native), false);
		}
		
		/// <summary>
		/// The piece index i and the three color components are forwarded unchanged, with no
		/// managed-side range checks.
		/// </summary>
		public unsafe void SetPieceColor(int i, double r, double g, double b) {
			global::vtkPieChartActor* native = global::Module1.vtkPieChartActor_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkPieChartActor_SetPieceColor(native, i, r, g, b);
		}
		
		/// <summary>
		/// Copies arg1 into unmanaged ANSI memory, which exists only for the native call. A null
		/// arg1 gives IntPtr.Zero, and that zero pointer is what gets passed.
		/// </summary>
		public unsafe void SetPieceLabel(int i, string arg1) {
			System.IntPtr label = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(arg1);
			global::vtkPieChartActor* native = global::Module1.vtkPieChartActor_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkPieChartActor_SetPieceLabel(native, i, (sbyte*)label.ToPointer());
			// The buffer is released here, so the pointer handed to the native call is invalid
			// once it returns.
			System.Runtime.InteropServices.Marshal.FreeHGlobal(label);
		}
		
		public unsafe string GetPieceLabel(int i) {
			global::vtkPieChartActor* native = global::Module1.vtkPieChartActor_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* label = global::Module1.vtkPieChartActor_GetPieceLabel(native, i);
			// The native label text is copied; a null label pointer gives a null string.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(label));
		}
		
		/// <summary>
		/// If vtkPieChartActor_New or SetNativePointer throws, constructed is still false and the
		/// finally block disposes the base part.
		/// </summary>
		public unsafe vtkPieChartActor() : base(false)  {
			bool constructed = false;
			
			try {
				base.SetNativePointer(new System.IntPtr(global::Module1.vtkPieChartActor_New()));
				constructed = true;
			} finally {
				if (!constructed) {
					base.Dispose(true);
				}
			}
		}
		
		public vtkPieChartActor([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)  {
		}
		
		/// <summary>
		/// Adopts an existing native pointer; the methods above pass false as bConst.
		/// </summary>
		public vtkPieChartActor(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)  {
		}
		
		protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
			base.Dispose(disposing);
		}
	}
}
