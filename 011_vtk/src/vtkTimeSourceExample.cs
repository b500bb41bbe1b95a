/*
 * Managed wrapper for the native vtkTimeSourceExample algorithm, exposed as a vtkImageAlgorithm.
 * It offers only the shared members: class name, NewInstance, SafeDownCast, construction and
 * disposal. Each instance call downcasts the stored native pointer first and throws
 * ApplicationException on a null result. Any time-varying output behaviour belongs to the native
 * object and the base class.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{
	/// <summary> 
	/// vtkTimeSourceExample - An example vtkAlgorithm that supports time varying output
	/// Section: Examples
	/// </summary> 
	public class vtkTimeSourceExample : vtkImageAlgorithm
	{

		
		 public unsafe string GetClassName()
		 {
			// The same class-specific cast guards both instance methods here, so a mistyped
			// pointer fails before the native call.
			global::vtkTimeSourceExample* __this__=Module1.vtkTimeSourceExample_SafeDownCast_127_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte* pRet=Module1.vtkTimeSourceExample_GetClassName_127_1((global::vtkObjectBase*)__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			// A managed copy of the native name is returned, or null if the native pointer is
			// null.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe  vtkTimeSourceExample NewInstance()
		 {
			global::vtkTimeSourceExample* __this__=Module1.vtkTimeSourceExample_SafeDownCast_127_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTimeSourceExample* pRetVal=Module1.vtkTimeSourceExample_NewInstance_127_1(__this__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			// The new native object is wrapped with bConst false, as SafeDownCast also does.
			return new  vtkTimeSourceExample(pRetValIntPtr,false);
		 }

		
		 public static unsafe  vtkTimeSourceExample SafeDownCast(vtkObject o)
		 {
			global::vtkObjectBase* __arg0__=(global::vtkObjectBase*)o.GetNativePointer().ToPointer();
			// The argument passes the vtkObject cast first; a null result throws before the
			// class-specific cast is attempted.
			global::vtkObject* __pRetVal__ = Module1.vtkObject_SafeDownCast_127_1(__arg0__);
			if(IntPtr.Zero == (IntPtr)__pRetVal__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkTimeSourceExample* pRetVal=Module1.vtkTimeSourceExample_SafeDownCast_127_1((global::vtkObjectBase*)__pRetVal__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkTimeSourceExample(pRetValIntPtr,false);
		 }

		
		 public unsafe  vtkTimeSourceExample():
			 base(false)
		 {
			bool success = false;
			try
			{
			 // A throw from the allocation or from SetNativePointer leaves success false, and the
			 // finally block then calls Dispose(true).
			 IntPtr thisIntPtr = new IntPtr(Module1.std_new_vtkTimeSourceExample());
			 this.SetNativePointer(thisIntPtr);
			success = true;
			}
			finally
			{
				if(!success)
				  this.Dispose(true);
			}
		 }
		
		 public  vtkTimeSourceExample([MarshalAs(UnmanagedType.U1)] bool donothing):
			 base(donothing)
		 {
		 }
		
		 public  vtkTimeSourceExample(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):
			 base(native,bConst)
		 {
		 }

		 /// <summary>
		 /// The override passes the flag unchanged to the base class.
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
