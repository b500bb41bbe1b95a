/*
 * Wraps a native PCA analysis filter in a managed class, so C# code can set its inputs and ask it
 * for shape parameters. Every instance method first casts the stored m_instance pointer to the
 * native filter type through Module1. If that cast yields null, the method throws
 * ApplicationException; otherwise it forwards its arguments to the matching Module1 function. Each
 * method that returns an object wraps the returned native pointer with the IntPtr constructor,
 * passing false. The parameterless constructor creates the native object itself.
 */
namespace vtk {
	public class vtkPCAAnalysisFilter : vtkPointSetAlgorithm {
		/// <summary>
		/// PtrToStringAnsi copies the native ANSI name into a managed string, so later changes to
		/// the native buffer cannot affect the result. A null name pointer comes back as null.
		/// </summary>
		public unsafe string GetClassName() {
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			sbyte* name = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr(name));
		}
		
		/// <summary>
		/// The returned wrapper holds the pointer from vtkPCAAnalysisFilter_NewInstance, not
		/// m_instance.
		/// </summary>
		public unsafe vtkPCAAnalysisFilter NewInstance() {
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPCAAnalysisFilter* instance = global::Module1.vtkPCAAnalysisFilter_NewInstance(native);
			return new vtkPCAAnalysisFilter(new System.IntPtr(instance), false);
		}
		
		/// <summary>
		/// Casts in two steps. The pointer of o must first cast to a native vtkObject, or
		/// ApplicationException is thrown. That vtkObject pointer is then cast to the filter type,
		/// and the result is wrapped. A null o fails earlier, with NullReferenceException at
		/// GetNativePointer.
		/// </summary>
		public unsafe static vtkPCAAnalysisFilter SafeDownCast(vtkObject o) {
			System.IntPtr pointer = o.GetNativePointer();
			global::vtkObject* obj = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
			if (obj == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)obj);
			return new vtkPCAAnalysisFilter(new System.IntPtr(native), false);
		}
		
		/// <summary>
		/// n is forwarded unchanged, with no managed-side range check.
		/// </summary>
		public unsafe void SetNumberOfInputs(int n) {
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkPCAAnalysisFilter_SetNumberOfInputs(native, n);
		}
		
		/// <summary>
		/// The input is cast before this object, so a wrong input type throws before the filter is
		/// touched. Both failures use the same message, so the message alone does not say which
		/// cast failed.
		/// </summary>
		public unsafe void SetInput(int idx, vtkDataObject input) {
			System.IntPtr inputPointer = input.GetNativePointer();
			global::vtkDataObject* nativeInput = global::Module1.vtkDataObject_SafeDownCast((global::vtkObjectBase*)inputPointer.ToPointer());
			if (nativeInput == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			// The input reaches the native call as a vtkDataObject pointer; the other overload
			// passes a vtkPointSet pointer to the same-named function.
			global::Module1.vtkPCAAnalysisFilter_SetInput(native, idx, nativeInput);
		}
		
		/// <summary>
		/// The input must cast to a native vtkPointSet. A data object of any other kind therefore
		/// throws here instead of reaching the filter.
		/// </summary>
		public unsafe void SetInput(int idx, vtkPointSet p) {
			System.IntPtr inputPointer = p.GetNativePointer();
			global::vtkPointSet* nativeInput = global::Module1.vtkPointSet_SafeDownCast((global::vtkObjectBase*)inputPointer.ToPointer());
			if (nativeInput == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkPCAAnalysisFilter_SetInput(native, idx, nativeInput);
		}
		
		/// <summary>
		/// The native input at idx is wrapped as a plain vtkPointSet, and idx is passed unchecked.
		/// </summary>
		public unsafe vtkPointSet GetInput(int idx) {
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPointSet* input = global::Module1.vtkPCAAnalysisFilter_GetInput(native, idx);
			return new vtkPointSet(new System.IntPtr(input), false);
		}
		
		/// <summary>
		/// Checks b as a vtkFloatArray, then shape as a vtkPointSet, then this filter, and only
		/// then calls the native function. Nothing is returned, so any result reaches the caller
		/// only through the objects passed in.
		/// </summary>
		public unsafe void GetParameterisedShape(vtkFloatArray b, vtkPointSet shape) {
			System.IntPtr parametersPointer = b.GetNativePointer();
			global::vtkFloatArray* nativeParameters = global::Module1.vtkFloatArray_SafeDownCast((global::vtkObjectBase*)parametersPointer.ToPointer());
			if (nativeParameters == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			System.IntPtr shapePointer = shape.GetNativePointer();
			global::vtkPointSet* nativeShape = global::Module1.vtkPointSet_SafeDownCast((global::vtkObjectBase*)shapePointer.ToPointer());
			if (nativeShape == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkPCAAnalysisFilter_GetParameterisedShape(native, nativeParameters, nativeShape);
		}
		
		/// <summary>
		/// Validates shape first and b second, the reverse of GetParameterisedShape. bsize is
		/// forwarded unchanged, so keeping it consistent with b is left to the caller.
		/// </summary>
		public unsafe void GetShapeParameters(vtkPointSet shape, vtkFloatArray b, int bsize) {
			System.IntPtr shapePointer = shape.GetNativePointer();
			global::vtkPointSet* nativeShape = global::Module1.vtkPointSet_SafeDownCast((global::vtkObjectBase*)shapePointer.ToPointer());
			if (nativeShape == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			System.IntPtr parametersPointer = b.GetNativePointer();
			global::vtkFloatArray* nativeParameters = global::Module1.vtkFloatArray_SafeDownCast((global::vtkObjectBase*)parametersPointer.ToPointer());
			if (nativeParameters == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			global::Module1.vtkPCAAnalysisFilter_GetShapeParameters(native, nativeShape, nativeParameters, bsize);
		}
		
		/// <summary>
		/// The native integer is returned as is, and proportion is not range-checked.
		/// </summary>
		public unsafe int GetModesRequiredFor(double proportion) {
			global::vtkPCAAnalysisFilter* native = global::Module1.vtkPCAAnalysisFilter_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
			if (native == null) {
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			
			return global::Module1.vtkPCAAnalysisFilter_GetModesRequiredFor(native, proportion);
		}
		
		/// <summary>
		/// Stores the pointer from vtkPCAAnalysisFilter_New. If that call or SetNativePointer
		/// throws, constructed stays false, and the finally block calls base.Dispose(true) before
		/// the exception leaves the constructor. On success the finally block does nothing.
		/// </summary>
		public unsafe vtkPCAAnalysisFilter() : base(false)  {
			bool constructed = false;
			
			try {
				base.SetNativePointer(new System.IntPtr(global::Module1.vtkPCAAnalysisFilter_New()));
				constructed = true;
			} finally {
				if (!constructed) {
					base.Dispose(true);
				}
			}
		}
		
		public vtkPCAAnalysisFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)  {
		}
		
		/// <summary>
		/// Adopts an existing native pointer. Every wrapper-returning method above calls this with
		/// bConst set to false.
		/// </summary>
		public vtkPCAAnalysisFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)  {
		}
		
		protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
			base.Dispose(disposing);
		}
	}
}
