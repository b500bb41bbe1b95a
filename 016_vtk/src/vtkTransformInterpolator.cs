/*
 * Lets managed code use a native interpolator that holds transforms keyed by a double t. It can
 * add, remove, count and clear them, report the smallest and largest t, choose among three
 * interpolation modes, and produce an interpolated result into a vtkTransform. Each call converts
 * m_instance with Module1.bdx and throws ApplicationException when that gives zero. Object
 * arguments are converted before m_instance. The three AddTransform overloads share Module1.beh
 * and differ only in the pointer type they pass. The t values and the integer and double results
 * pass through without any checks or changes.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public  class  vtkTransformInterpolator  : vtkObject 
	{
		#region Methods
			
		public  string GetClassName()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.om(((global::vtkObjectBase*)__native));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return Marshal.PtrToStringAnsi(native__result);}
		}
		
		public  vtkTransformInterpolator NewInstance()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				var __result = global::Module1.bdy(__native);
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTransformInterpolator(native__result, false);}
		}
		
		public static new vtkTransformInterpolator SafeDownCast( vtkObject o)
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
				
				// new hides any inherited SafeDownCast. The Module1.pp result must be nonzero, and
				// the bdx result is wrapped with bConst false.
				var __result = global::Module1.bdx(((global::vtkObjectBase*)__native_o));
				IntPtr native__result = new System.IntPtr((void*) __result);
				return new vtkTransformInterpolator(native__result, false);}
		}
		
		public  int GetNumberOfTransforms()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// The count comes straight from bed, and the wrapper does not cache it.
				return global::Module1.bed(__native);}
		}
		
		public  double GetMinimumT()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// The double from bee is returned unchanged, and no range check is made here.
				return global::Module1.bee(__native);}
		}
		
		public  double GetMaximumT()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// Reads from bef, mirroring GetMinimumT. Nothing on the managed side keeps the two
				// bounds consistent.
				return global::Module1.bef(__native);}
		}
		
		public  void Initialize()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// beg takes only the instance pointer. The wrapper resets nothing in managed
				// state.
				global::Module1.beg(__native);}
		}
		
		public  void AddTransform( double t,  vtkProp3D prop3D)
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native_this;
				global::vtkProp3D* __native_prop3D;
				
				// prop3D is converted through Module1.qt before m_instance, so a null prop3D
				// throws NullReferenceException and nothing reaches beh.
				IntPtr ___ptr0 = ((vtkObjectBase) prop3D).GetNativePointer();
				__native_prop3D = global::Module1.qt(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_prop3D) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// t is passed as given, and the native pointer type selects which beh overload the
				// compiler binds.
				global::Module1.beh(__native_this, t, __native_prop3D);}
		}
		
		public  void AddTransform( double t,  vtkMatrix4x4 matrix)
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native_this;
				global::vtkMatrix4x4* __native_matrix;
				
				IntPtr ___ptr0 = ((vtkObjectBase) matrix).GetNativePointer();
				// The matrix is converted through Module1.xh, and the rest of the path is the same
				// as the prop3D overload.
				__native_matrix = global::Module1.xh(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_matrix) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.beh(__native_this, t, __native_matrix);}
		}
		
		public  void AddTransform( double t,  vtkTransform xform)
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native_this;
				global::vtkTransform* __native_xform;
				
				IntPtr ___ptr0 = ((vtkObjectBase) xform).GetNativePointer();
				// The transform is converted through Module1.ro, the same conversion that
				// InterpolateTransform uses.
				__native_xform = global::Module1.ro(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_xform) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.beh(__native_this, t, __native_xform);}
		}
		
		public  void RemoveTransform( double t)
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native_this;
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// Only t is passed, with no managed lookup first. Any rule about a missing t lives
				// in bei.
				global::Module1.bei(__native_this, t);}
		}
		
		public  void InterpolateTransform( double t,  vtkTransform xform)
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native_this;
				global::vtkTransform* __native_xform;
				
				// xform is converted with Module1.ro before this object, so a null xform throws
				// before bej runs.
				IntPtr ___ptr0 = ((vtkObjectBase) xform).GetNativePointer();
				__native_xform = global::Module1.ro(((global::vtkObjectBase*)___ptr0.ToPointer()));
				if ((((IntPtr)  __native_xform) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				System.IntPtr __ptr = m_instance;
				__native_this = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native_this) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// The method returns void, and t and the xform pointer go to bej unchanged.
				global::Module1.bej(__native_this, t, __native_xform);}
		}
		
		public  void SetInterpolationTypeToLinear()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				// Each of the three mode setters calls its own Module1 entry, bdz, bea or beb,
				// with only the instance pointer.
				global::Module1.bdz(__native);}
		}
		
		public  void SetInterpolationTypeToSpline()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.bea(__native);}
		}
		
		public  void SetInterpolationTypeToManual()
		{
			unsafe
			{
				global::vtkTransformInterpolator* __native;
				
				System.IntPtr __ptr = m_instance;
				__native = global::Module1.bdx(((global::vtkObjectBase*)__ptr.ToPointer()));
				if ((((IntPtr)  __native) == IntPtr.Zero))
				{
					throw new System.ApplicationException("Could not downcast pointer to native class.");
				}
				
				global::Module1.beb(__native);}
		}
		#endregion
		
		#region Constructors
		
		public vtkTransformInterpolator() : base (false)
		{
			bool __allocating = false;
			try {

				unsafe
				{
					// Module1.bec creates the native object. A throw from it or from
					// SetNativePointer leaves __allocating false, and the finally block then
					// disposes the wrapper.
					IntPtr native = new System.IntPtr((void*)global::Module1.bec());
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

		public vtkTransformInterpolator([MarshalAs(UnmanagedType.I1)] bool donothing) : base(donothing)
		{
		}
		
		public vtkTransformInterpolator(IntPtr native, [MarshalAs(UnmanagedType.I1)] bool bConst) : base(native, bConst)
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
				
				// The empty hook runs first, and base.Dispose(true) in finally runs even if the
				// hook throws.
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
