/*
 * Managed wrapper around the native vtkTransformCoordinateSystems filter, typed as a
 * vtkPointSetAlgorithm. Each method downcasts the stored native pointer, throws
 * ApplicationException on null, and forwards to one Module1 function. The input and output
 * coordinate system are set by separate argument-free calls, three for each side, and the chosen
 * values live only in the native object. SetViewport is the only call here that takes another
 * wrapper. It checks that wrapper's pointer before this one, so a bad viewport throws before this
 * object is touched.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{
	/// <summary> 
	/// vtkTransformCoordinateSystems - map points from one coordinate system to another
	/// Section: Points Utilties
	/// </summary> 
	public class vtkTransformCoordinateSystems : vtkPointSetAlgorithm
	{

		
		 public unsafe string GetClassName()
		 {
			// This cast is repeated in every instance method, so a wrapper over a different native
			// type fails here rather than inside native code.
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte* pRet=Module1.vtkTransformCoordinateSystems_GetClassName_128_1((global::vtkObjectBase*)__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			// The native class name is copied into a managed string, and a null pointer would give
			// null.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe  vtkTransformCoordinateSystems NewInstance()
		 {
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTransformCoordinateSystems* pRetVal=Module1.vtkTransformCoordinateSystems_NewInstance_128_1(__this__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			// The result wraps a separate native object with bConst false; none of this filter's
			// coordinate settings are copied to it on the managed side.
			return new  vtkTransformCoordinateSystems(pRetValIntPtr,false);
		 }

		
		 public static unsafe  vtkTransformCoordinateSystems SafeDownCast(vtkObject o)
		 {
			// A null o throws NullReferenceException at GetNativePointer, before either native
			// cast is made.
			global::vtkObjectBase* __arg0__=(global::vtkObjectBase*)o.GetNativePointer().ToPointer();
			global::vtkObject* __pRetVal__ = Module1.vtkObject_SafeDownCast_128_1(__arg0__);
			if(IntPtr.Zero == (IntPtr)__pRetVal__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTransformCoordinateSystems* pRetVal=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)__pRetVal__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkTransformCoordinateSystems(pRetValIntPtr,false);
		 }

		
		 public unsafe void  SetInputCoordinateSystemToDisplay()
		 {
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The input side has three setters, one for each system; none takes a value, so a
			// later call simply issues another native call with no managed record kept.
			Module1.vtkTransformCoordinateSystems_SetInputCoordinateSystemToDisplay_128_1(__this__);
		 }

		
		 public unsafe void  SetInputCoordinateSystemToViewport()
		 {
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkTransformCoordinateSystems_SetInputCoordinateSystemToViewport_128_1(__this__);
		 }

		
		 public unsafe void  SetInputCoordinateSystemToWorld()
		 {
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkTransformCoordinateSystems_SetInputCoordinateSystemToWorld_128_1(__this__);
		 }

		
		 public unsafe void  SetOutputCoordinateSystemToDisplay()
		 {
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The output side is set separately from the input, so input and output may name the
			// same system or different ones; nothing here compares them.
			Module1.vtkTransformCoordinateSystems_SetOutputCoordinateSystemToDisplay_128_1(__this__);
		 }

		
		 public unsafe void  SetOutputCoordinateSystemToViewport()
		 {
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkTransformCoordinateSystems_SetOutputCoordinateSystemToViewport_128_1(__this__);
		 }

		
		 public unsafe void  SetOutputCoordinateSystemToWorld()
		 {
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkTransformCoordinateSystems_SetOutputCoordinateSystemToWorld_128_1(__this__);
		 }

		
		 public unsafe void  SetViewport(vtkViewport viewport)
		 {
			// The viewport argument is cast before this object, so a null-cast viewport throws
			// before the filter's own pointer is examined; a null viewport throws
			// NullReferenceException on this line.
			global::vtkViewport* __arg0__=Module1.vtkViewport_SafeDownCast_128_1((global::vtkObjectBase*)viewport.GetNativePointer().ToPointer());
			if (IntPtr.Zero == (IntPtr)__arg0__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTransformCoordinateSystems* __this__=Module1.vtkTransformCoordinateSystems_SafeDownCast_128_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Only the native viewport pointer is passed, and the managed wrapper keeps no
			// reference to the vtkViewport wrapper.
			Module1.vtkTransformCoordinateSystems_SetViewport_128_1(__this__, __arg0__);
		 }

		
		 public unsafe  vtkTransformCoordinateSystems():
			 base(false)
		 {
			bool success = false;
			try
			{
			 // If the allocation or SetNativePointer throws, success stays false and the finally
			 // block disposes the wrapper before the exception propagates.
			 IntPtr thisIntPtr = new IntPtr(Module1.std_new_vtkTransformCoordinateSystems());
			 this.SetNativePointer(thisIntPtr);
			success = true;
			}
			finally
			{
				if(!success)
				  this.Dispose(true);
			}
		 }
		
		 public  vtkTransformCoordinateSystems([MarshalAs(UnmanagedType.U1)] bool donothing):
			 base(donothing)
		 {
		 }
		
		 /// <summary>
		 /// Wraps an existing native pointer without allocating; this is how NewInstance and
		 /// SafeDownCast build their results.
		 /// </summary>
		 public  vtkTransformCoordinateSystems(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):
			 base(native,bConst)
		 {
		 }

		 /// <summary>
		 /// Both branches forward the disposing flag unchanged, so this class performs no release
		 /// of its own.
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
