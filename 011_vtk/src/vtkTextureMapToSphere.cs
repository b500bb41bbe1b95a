/*
 * Managed wrapper for the native vtkTextureMapToSphere object, reached through
 * vtkDataSetAlgorithm. Its methods follow one path: the native pointer kept by the base class is
 * checked with the class-specific SafeDownCast, a null result raises ApplicationException, and the
 * call is then forwarded to Module1. Construction either allocates a fresh native object or wraps
 * a pointer supplied by the caller.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{
	/// <summary> 
	/// vtkTextureMapToSphere - generate texture coordinates by mapping points to sphere
	/// Section: Texturing Adding Textures to Datasets 
	/// 
	/// </summary> 
	/// <seealso> 
	/// vtkThresholdTextureCoords vtkTransformTextureCoords vtkTextureMapToCylinder
	/// vtkTextureMapToPlane
	/// </seealso> 
	public class vtkTextureMapToSphere : vtkDataSetAlgorithm
	{

		
		 public unsafe string GetClassName()
		 {
			// A pointer that does not downcast to this class stops here with an exception, so the
			// native GetClassName below always receives a non-null object.
			global::vtkTextureMapToSphere* __this__=Module1.vtkTextureMapToSphere_SafeDownCast_112_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte* pRet=Module1.vtkTextureMapToSphere_GetClassName_112_1((global::vtkObjectBase*)__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			// The native text is copied into a managed string, so the returned value does not
			// depend on the native buffer staying alive.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe  vtkTextureMapToSphere NewInstance()
		 {
			global::vtkTextureMapToSphere* __this__=Module1.vtkTextureMapToSphere_SafeDownCast_112_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTextureMapToSphere* pRetVal=Module1.vtkTextureMapToSphere_NewInstance_112_1(__this__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			// The result is a separate wrapper over the pointer returned by the native
			// NewInstance; nothing on the managed side copies this object's settings into it.
			return new  vtkTextureMapToSphere(pRetValIntPtr,false);
		 }

		
		 public static unsafe  vtkTextureMapToSphere SafeDownCast(vtkObject o)
		 {
			global::vtkObjectBase* __arg0__=(global::vtkObjectBase*)o.GetNativePointer().ToPointer();
			// The argument goes through the vtkObject cast first, and only a non-null result
			// reaches the class-specific cast.
			global::vtkObject* __pRetVal__ = Module1.vtkObject_SafeDownCast_112_1(__arg0__);
			if(IntPtr.Zero == (IntPtr)__pRetVal__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTextureMapToSphere* pRetVal=Module1.vtkTextureMapToSphere_SafeDownCast_112_1((global::vtkObjectBase*)__pRetVal__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkTextureMapToSphere(pRetValIntPtr,false);
		 }

		
		 public unsafe  vtkTextureMapToSphere():
			 base(false)
		 {
			bool success = false;
			try
			{
			 // A failed allocation leaves success false, so the finally block disposes the partly
			 // built wrapper and the exception still propagates.
			 IntPtr thisIntPtr = new IntPtr(Module1.std_new_vtkTextureMapToSphere());
			 this.SetNativePointer(thisIntPtr);
			success = true;
			}
			finally
			{
				if(!success)
				  this.Dispose(true);
			}
		 }
		
		 public  vtkTextureMapToSphere([MarshalAs(UnmanagedType.U1)] bool donothing):
			 base(donothing)
		 {
		 }
		
		 public  vtkTextureMapToSphere(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):
			 base(native,bConst)
		 {
		 }

		 /// <summary>
		 /// The override forwards the disposing flag unchanged, and any release of the native
		 /// object happens in the base Dispose.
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
