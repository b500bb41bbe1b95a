/*
 * Managed wrapper for the native vtkThresholdPoints object, exposed as a vtkPolyDataAlgorithm.
 * Each call goes the same way: the stored native pointer is downcast, a null result raises
 * ApplicationException, and the remaining arguments go straight to the matching Module1 function.
 * The three threshold setters keep no managed copy of their bounds. Objects come either from the
 * parameterless constructor, which allocates natively, or from NewInstance and SafeDownCast, which
 * wrap pointers returned by native calls.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{
	/// <summary> 
	/// vtkThresholdPoints - extracts points whose scalar value satisfies threshold criterion
	/// Section: Thresholding Visualization
	/// </summary> 
	/// <seealso> 
	/// vtkThreshold
	/// </seealso> 
	public class vtkThresholdPoints : vtkPolyDataAlgorithm
	{

		
		 public unsafe string GetClassName()
		 {
			// This cast guards every instance method in the class; without it, a wrapper over a
			// non-matching native object would be passed straight to native code.
			global::vtkThresholdPoints* __this__=Module1.vtkThresholdPoints_SafeDownCast_125_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte* pRet=Module1.vtkThresholdPoints_GetClassName_125_1((global::vtkObjectBase*)__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			// The string is a managed copy of the native class name, and null maps to null.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe  vtkThresholdPoints NewInstance()
		 {
			global::vtkThresholdPoints* __this__=Module1.vtkThresholdPoints_SafeDownCast_125_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkThresholdPoints* pRetVal=Module1.vtkThresholdPoints_NewInstance_125_1(__this__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkThresholdPoints(pRetValIntPtr,false);
		 }

		
		 public static unsafe  vtkThresholdPoints SafeDownCast(vtkObject o)
		 {
			global::vtkObjectBase* __arg0__=(global::vtkObjectBase*)o.GetNativePointer().ToPointer();
			// The vtkObject cast runs first, and a null result ends the call with an exception
			// before the class-specific cast.
			global::vtkObject* __pRetVal__ = Module1.vtkObject_SafeDownCast_125_1(__arg0__);
			if(IntPtr.Zero == (IntPtr)__pRetVal__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkThresholdPoints* pRetVal=Module1.vtkThresholdPoints_SafeDownCast_125_1((global::vtkObjectBase*)__pRetVal__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkThresholdPoints(pRetValIntPtr,false);
		 }

		
		 public unsafe void  ThresholdByLower(double lower)
		 {
			global::vtkThresholdPoints* __this__=Module1.vtkThresholdPoints_SafeDownCast_125_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Only the single lower value is sent; any upper value used alongside it is decided in
			// native code.
			Module1.vtkThresholdPoints_ThresholdByLower_125_1(__this__, lower);
		 }

		
		 public unsafe void  ThresholdByUpper(double upper)
		 {
			global::vtkThresholdPoints* __this__=Module1.vtkThresholdPoints_SafeDownCast_125_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThresholdPoints_ThresholdByUpper_125_1(__this__, upper);
		 }

		
		 public unsafe void  ThresholdBetween(double lower,double upper)
		 {
			global::vtkThresholdPoints* __this__=Module1.vtkThresholdPoints_SafeDownCast_125_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Lower and upper are passed in the order given, with no swap or comparison, so (10,
			// 2) arrives as lower 10 and upper 2.
			Module1.vtkThresholdPoints_ThresholdBetween_125_2(__this__, lower, upper);
		 }

		
		 public unsafe  vtkThresholdPoints():
			 base(false)
		 {
			bool success = false;
			try
			{
			 // If the allocation throws, success remains false and the finally block calls
			 // Dispose(true), so the failed wrapper is not left behind.
			 IntPtr thisIntPtr = new IntPtr(Module1.std_new_vtkThresholdPoints());
			 this.SetNativePointer(thisIntPtr);
			success = true;
			}
			finally
			{
				if(!success)
				  this.Dispose(true);
			}
		 }
		
		 public  vtkThresholdPoints([MarshalAs(UnmanagedType.U1)] bool donothing):
			 base(donothing)
		 {
		 }
		
		 public  vtkThresholdPoints(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):
			 base(native,bConst)
		 {
		 }

		 /// <summary>
		 /// The disposing flag is passed unchanged to the base class in both branches.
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
