/*
 * Managed wrapper around the native vtkThresholdTextureCoords object, typed as a
 * vtkDataSetAlgorithm. Every method looks up the native object through the class-specific
 * SafeDownCast of the stored pointer and throws ApplicationException when that yields null. It
 * then forwards to a single Module1 function. The three threshold calls send their doubles through
 * unchanged, so the managed object holds no bounds of its own. The parameterless constructor
 * allocates the native object, while the other constructors adopt a flag or a pointer through the
 * base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{
	/// <summary> 
	/// vtkThresholdTextureCoords - generate 1D or 2D texture coordinates based on input scalar threshold
	/// Section: Texturing Adding Textures to Datasets 
	/// 
	/// </summary> 
	/// <seealso> 
	/// vtkThreshold vtkTransformTextureCoords vtkTextureMapToCylinder
	/// vtkTextureMapToSphere vtkTextureMapToPlane
	/// </seealso> 
	public class vtkThresholdTextureCoords : vtkDataSetAlgorithm
	{

		
		 public unsafe string GetClassName()
		 {
			// Because this cast is repeated at the top of each method, a stale or mistyped native
			// pointer is reported as ApplicationException instead of reaching the native member
			// call.
			global::vtkThresholdTextureCoords* __this__=Module1.vtkThresholdTextureCoords_SafeDownCast_126_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte* pRet=Module1.vtkThresholdTextureCoords_GetClassName_126_1((global::vtkObjectBase*)__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			// The returned text is a managed copy made by PtrToStringAnsi, which turns a null
			// native pointer into null.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe  vtkThresholdTextureCoords NewInstance()
		 {
			global::vtkThresholdTextureCoords* __this__=Module1.vtkThresholdTextureCoords_SafeDownCast_126_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkThresholdTextureCoords* pRetVal=Module1.vtkThresholdTextureCoords_NewInstance_126_1(__this__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			// The wrapper for the new native object uses bConst false; no texture-coordinate
			// thresholds are copied to it on the managed side.
			return new  vtkThresholdTextureCoords(pRetValIntPtr,false);
		 }

		
		 public static unsafe  vtkThresholdTextureCoords SafeDownCast(vtkObject o)
		 {
			// Passing a null o throws NullReferenceException here, before any native function is
			// called.
			global::vtkObjectBase* __arg0__=(global::vtkObjectBase*)o.GetNativePointer().ToPointer();
			global::vtkObject* __pRetVal__ = Module1.vtkObject_SafeDownCast_126_1(__arg0__);
			if(IntPtr.Zero == (IntPtr)__pRetVal__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkThresholdTextureCoords* pRetVal=Module1.vtkThresholdTextureCoords_SafeDownCast_126_1((global::vtkObjectBase*)__pRetVal__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkThresholdTextureCoords(pRetValIntPtr,false);
		 }

		
		 public unsafe void  ThresholdByLower(double lower)
		 {
			global::vtkThresholdTextureCoords* __this__=Module1.vtkThresholdTextureCoords_SafeDownCast_126_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The lower bound is forwarded without any range check, so NaN or an infinite value
			// reaches native code as is.
			Module1.vtkThresholdTextureCoords_ThresholdByLower_126_1(__this__, lower);
		 }

		
		 public unsafe void  ThresholdByUpper(double upper)
		 {
			global::vtkThresholdTextureCoords* __this__=Module1.vtkThresholdTextureCoords_SafeDownCast_126_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThresholdTextureCoords_ThresholdByUpper_126_1(__this__, upper);
		 }

		
		 public unsafe void  ThresholdBetween(double lower,double upper)
		 {
			global::vtkThresholdTextureCoords* __this__=Module1.vtkThresholdTextureCoords_SafeDownCast_126_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// No ordering is enforced: ThresholdBetween(0.8, 0.2) reaches the native call with
			// lower 0.8 and upper 0.2.
			Module1.vtkThresholdTextureCoords_ThresholdBetween_126_2(__this__, lower, upper);
		 }

		
		 public unsafe  vtkThresholdTextureCoords():
			 base(false)
		 {
			bool success = false;
			try
			{
			 // The new native pointer is attached through SetNativePointer; a throw in either step
			 // leaves success false, and the finally block disposes the wrapper.
			 IntPtr thisIntPtr = new IntPtr(Module1.std_new_vtkThresholdTextureCoords());
			 this.SetNativePointer(thisIntPtr);
			success = true;
			}
			finally
			{
				if(!success)
				  this.Dispose(true);
			}
		 }
		
		 public  vtkThresholdTextureCoords([MarshalAs(UnmanagedType.U1)] bool donothing):
			 base(donothing)
		 {
		 }
		
		 /// <summary>
		 /// Adopts an existing native pointer without allocating; NewInstance and SafeDownCast
		 /// create their results through this constructor.
		 /// </summary>
		 public  vtkThresholdTextureCoords(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):
			 base(native,bConst)
		 {
		 }

		 /// <summary>
		 /// Both branches forward the flag unchanged, so all release work is done in the base
		 /// class.
		 /// </summary>
		 protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		 {
		 	if(disposing)
		 	{
			
			 base.Dispose(true);
		 	}
		 	else
		 	{
			
				base.Dispose(false);
		 	}
		 }	
	}
}
