/*
 * Wraps a native Procrustes alignment filter, so managed code can set how many inputs it has,
 * attach point sets by index, and read them back. Each instance method casts m_instance to the
 * native filter type through Module1 and throws ApplicationException on null before forwarding its
 * arguments. Inputs are cast to their native type before the filter itself, so a bad input is
 * rejected before the filter is touched. Returned native pointers are wrapped with the IntPtr
 * constructor and false.
 */
namespace vtk {
	public class vtkProcrustesAlignmentFilter : vtkPointSetAlgorithm {
		/// <summary>
		/// The class name is copied into a managed string; a null pointer becomes null.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkProcrustesAlignmentFilter* native = global::Module1.vtkProcrustesAlignmentFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* name = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(name));
		}
		
		/// <summary>
		/// The new wrapper holds the pointer from vtkProcrustesAlignmentFilter_NewInstance.
		/// </summary>
		public unsafe vtkProcrustesAlignmentFilter NewInstance() {
			global::vtkProcrustesAlignmentFilter* native = global::Module1.vtkProcrustesAlignmentFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkProcrustesAlignmentFilter* instance = global::Module1.vtkProcrustesAlignmentFilter_NewInstance(native);
			return new vtkProcrustesAlignmentFilter(new System.IntPtr(instance), false);
		}
		
		/// <summary>
		/// Casts in two steps: o must cast to a native vtkObject or ApplicationException is thrown,
		/// then that pointer is cast to the filter type and wrapped. A null o throws
		/// NullReferenceException at GetNativePointer.
		/// </summary>
		public unsafe static vtkProcrustesAlignmentFilter SafeDownCast(vtkObject o) {
			System.IntPtr pointer = o.GetNativePointer();
			global::vtkObject* obj = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
			if (obj == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkProcrustesAlignmentFilter* native = global::Module1.vtkProcrustesAlignmentFilter_SafeDownCast((global::vtkObjectBase*)obj);
			return new vtkProcrustesAlignmentFilter(new System.IntPtr(native), false);
		}
		
		/// <summary>
		/// n goes to the native filter unchanged, with no managed-side check.
		/// </summary>
		public unsafe void SetNumberOfInputs(int n) {
			global::vtkProcrustesAlignmentFilter* native = global::Module1.vtkProcrustesAlignmentFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkProcrustesAlignmentFilter_SetNumberOfInputs(native, n);
		}
		
		/// <summary>
		/// Casting the input first means a wrong input type throws before the filter pointer is
		/// cast. Both casts use the same exception message.
		/// </summary>
		public unsafe void SetInput(int idx, vtkDataObject input) {
			System.IntPtr inputPointer = input.GetNativePointer();
			global::vtkDataObject* nativeInput = global::Module1.vtkDataObject_SafeDownCast((global::vtkObjectBase*)inputPointer.ToPointer());
			if (nativeInput == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkProcrustesAlignmentFilter* native = global::Module1.vtkProcrustesAlignmentFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkProcrustesAlignmentFilter_SetInput(native, idx, nativeInput);
		}
		
		/// <summary>
		/// Same flow as the vtkDataObject overload, except the input must cast to a native
		/// vtkPointSet.
		/// </summary>
		public unsafe void SetInput(int idx, vtkPointSet p) {
			System.IntPtr inputPointer = p.GetNativePointer();
			global::vtkPointSet* nativeInput = global::Module1.vtkPointSet_SafeDownCast((global::vtkObjectBase*)inputPointer.ToPointer());
			if (nativeInput == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkProcrustesAlignmentFilter* native = global::Module1.vtkProcrustesAlignmentFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkProcrustesAlignmentFilter_SetInput(native, idx, nativeInput);
		}
		
		/// <summary>
		/// The input at idx is wrapped as a plain vtkPointSet, and idx is not checked here.
		/// </summary>
		public unsafe vtkPointSet GetInput(int idx) {
			global::vtkProcrustesAlignmentFilter* native = global::Module1.vtkProcrustesAlignmentFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPointSet* input = global::Module1.vtkProcrustesAlignmentFilter_GetInput(native, idx);
			return new vtkPointSet(new System.IntPtr(input), false);
		}
		
		/// <summary>
		/// If vtkProcrustesAlignmentFilter_New or SetNativePointer throws, constructed stays false
		/// and the finally block calls base.Dispose(true) before the exception propagates.
		/// </summary>
		public unsafe vtkProcrustesAlignmentFilter() : base(false)  {
			bool constructed = false;
			
			try {
				base.SetNativePointer(new System.IntPtr(global::Module1.vtkProcrustesAlignmentFilter_New()));
				constructed = true;
			} finally {
				if (!constructed) {
					base.Dispose(true);
				}
			}
		}
		
		public vtkProcrustesAlignmentFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)  {
		}
		
		/// <summary>
		/// Adopts an existing native pointer; the methods above pass false as bConst.
		/// </summary>
		public vtkProcrustesAlignmentFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)  {
		}
		
		protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
			base.Dispose(disposing);
		}
	}
}
