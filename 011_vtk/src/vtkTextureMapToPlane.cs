/*
 * Managed wrapper around a native vtkTextureMapToPlane object, used from .NET through the
 * vtkDataSetAlgorithm base. Each instance method re-casts the stored native pointer with the
 * class-specific SafeDownCast, throws ApplicationException when that gives null, and then calls
 * one Module1 function. The parameterless constructor allocates a new native object. The other two
 * constructors only hand a flag or an existing pointer to the base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{
	/// <summary> 
	/// vtkTextureMapToPlane - generate texture coordinates by mapping points to plane
	/// Section: Texturing Adding Textures to Datasets 
	/// 
	/// </summary> 
	/// <seealso> 
	/// vtkThresholdTextureCoords vtkTransformTextureCoords vtkTextureMapToCylinder
	/// vtkTextureMapToSphere
	/// </seealso> 
	public class vtkTextureMapToPlane : vtkDataSetAlgorithm
	{

		
		 public unsafe string GetClassName()
		 {
			// The cast runs on every call, so a wrapper whose pointer refers to some other native
			// type fails here, before any class-specific native function is reached.
			global::vtkTextureMapToPlane* __this__=Module1.vtkTextureMapToPlane_SafeDownCast_111_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte* pRet=Module1.vtkTextureMapToPlane_GetClassName_111_1((global::vtkObjectBase*)__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			// PtrToStringAnsi copies the native character string into a new managed string, and a
			// null pointer gives a null string rather than an exception.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe  vtkTextureMapToPlane NewInstance()
		 {
			global::vtkTextureMapToPlane* __this__=Module1.vtkTextureMapToPlane_SafeDownCast_111_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTextureMapToPlane* pRetVal=Module1.vtkTextureMapToPlane_NewInstance_111_1(__this__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			// The returned pointer is wrapped with bConst false, the same flag that SafeDownCast
			// below uses for its result.
			return new  vtkTextureMapToPlane(pRetValIntPtr,false);
		 }

		
		 public static unsafe  vtkTextureMapToPlane SafeDownCast(vtkObject o)
		 {
			// A null o fails here with NullReferenceException, before any native call is made.
			global::vtkObjectBase* __arg0__=(global::vtkObjectBase*)o.GetNativePointer().ToPointer();
			global::vtkObject* __pRetVal__ = Module1.vtkObject_SafeDownCast_111_1(__arg0__);
			if(IntPtr.Zero == (IntPtr)__pRetVal__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTextureMapToPlane* pRetVal=Module1.vtkTextureMapToPlane_SafeDownCast_111_1((global::vtkObjectBase*)__pRetVal__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkTextureMapToPlane(pRetValIntPtr,false);
		 }

		
		 public unsafe  vtkTextureMapToPlane():
			 base(false)
		 {
			bool success = false;
			try
			{
			 // If the native allocation or SetNativePointer throws, success stays false and the
			 // finally block runs Dispose(true) before the exception leaves the constructor.
			 IntPtr thisIntPtr = new IntPtr(Module1.std_new_vtkTextureMapToPlane());
			 this.SetNativePointer(thisIntPtr);
			success = true;
			}
			finally
			{
				if(!success)
				  this.Dispose(true);
			}
		 }
		
		 public  vtkTextureMapToPlane([MarshalAs(UnmanagedType.U1)] bool donothing):
			 base(donothing)
		 {
		 }
		
		 public  vtkTextureMapToPlane(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):
			 base(native,bConst)
		 {
		 }

		 /// <summary>
		 /// Both branches pass the same flag to the base class, so this override adds no cleanup of
		 /// its own.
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
