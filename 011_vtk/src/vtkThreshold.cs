/*
 * Managed wrapper around the native vtkThreshold filter, whose output type comes from
 * vtkUnstructuredGridAlgorithm. Each method re-casts the stored native pointer to vtkThreshold,
 * throws ApplicationException if that gives null, and forwards its arguments unchanged to one
 * Module1 function. All bounds and modes are therefore held by the native object, not by this
 * class. The managed side imposes no order on the setters for bounds, attribute mode, component
 * mode and point precision, and the two AsString getters copy native text back into managed
 * strings.
 */
using System;
using System.Runtime.InteropServices;


namespace vtk
{
	/// <summary> 
	/// vtkThreshold - extracts cells where scalar value in cell satisfies threshold criterion
	/// Section: Thresholding Visualization
	/// </summary> 
	/// <seealso> 
	/// vtkThresholdPoints vtkDataSetAttributes
	/// </seealso> 
	public class vtkThreshold : vtkUnstructuredGridAlgorithm
	{

		
		 public unsafe string GetClassName()
		 {
			// Every method in this class starts with this same cast, so a wrapper over a different
			// native type throws before any threshold setting is touched.
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			sbyte* pRet=Module1.vtkThreshold_GetClassName_124_1((global::vtkObjectBase*)__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			// The character data is copied by PtrToStringAnsi; a null native pointer would come
			// back as a null string.
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe  vtkThreshold NewInstance()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkThreshold* pRetVal=Module1.vtkThreshold_NewInstance_124_1(__this__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			// The new native object is wrapped with bConst false; no threshold bounds or modes are
			// copied across on the managed side.
			return new  vtkThreshold(pRetValIntPtr,false);
		 }

		
		 public static unsafe  vtkThreshold SafeDownCast(vtkObject o)
		 {
			// A null o throws NullReferenceException at GetNativePointer, before either native
			// cast runs.
			global::vtkObjectBase* __arg0__=(global::vtkObjectBase*)o.GetNativePointer().ToPointer();
			global::vtkObject* __pRetVal__ = Module1.vtkObject_SafeDownCast_124_1(__arg0__);
			// Only the vtkObject cast result is tested here; when it is non-null, the
			// class-specific cast is applied and its pointer wrapped.
			if(IntPtr.Zero == (IntPtr)__pRetVal__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			global::vtkThreshold* pRetVal=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)__pRetVal__);
			IntPtr pRetValIntPtr = new IntPtr(pRetVal);
			return new  vtkThreshold(pRetValIntPtr,false);
		 }

		
		 public unsafe void  ThresholdByLower(double lower)
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The double goes to native code exactly as given; no NaN or infinity check happens on
			// this side.
			Module1.vtkThreshold_ThresholdByLower_124_1(__this__, lower);
		 }

		
		 public unsafe void  ThresholdByUpper(double upper)
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThreshold_ThresholdByUpper_124_1(__this__, upper);
		 }

		
		 public unsafe void  ThresholdBetween(double lower,double upper)
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The bounds are neither ordered nor checked here: ThresholdBetween(5.0, 1.0) reaches
			// the native call with lower 5.0 and upper 1.0.
			Module1.vtkThreshold_ThresholdBetween_124_2(__this__, lower, upper);
		 }

		
		 public unsafe void  SetAttributeModeToDefault()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Each of the three attribute-mode setters passes only the native pointer, so the mode
			// value itself is chosen inside native code.
			Module1.vtkThreshold_SetAttributeModeToDefault_124_1(__this__);
		 }

		
		 public unsafe void  SetAttributeModeToUsePointData()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThreshold_SetAttributeModeToUsePointData_124_1(__this__);
		 }

		
		 public unsafe void  SetAttributeModeToUseCellData()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThreshold_SetAttributeModeToUseCellData_124_1(__this__);
		 }

		
		 public unsafe string GetAttributeModeAsString()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The mode name comes from native code and is copied into a managed string before it
			// is returned.
			sbyte* pRet=Module1.vtkThreshold_GetAttributeModeAsString_124_1(__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe void  SetComponentModeToUseSelected()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// Like the attribute-mode setters, the three component-mode setters take no argument
			// and keep no managed record of the choice.
			Module1.vtkThreshold_SetComponentModeToUseSelected_124_1(__this__);
		 }

		
		 public unsafe void  SetComponentModeToUseAll()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThreshold_SetComponentModeToUseAll_124_1(__this__);
		 }

		
		 public unsafe void  SetComponentModeToUseAny()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThreshold_SetComponentModeToUseAny_124_1(__this__);
		 }

		
		 public unsafe string GetComponentModeAsString()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// GetComponentModeAsString reads the native component mode back as text, in the same
			// way as GetAttributeModeAsString.
			sbyte* pRet=Module1.vtkThreshold_GetComponentModeAsString_124_1(__this__);

			IntPtr pRetStr = new IntPtr(pRet);
			return System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( pRetStr );
		 }

		
		 public unsafe void  SetPointsDataTypeToDouble()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			// The point precision is recorded only in the native object; the wrapper keeps no flag
			// that could disagree with it.
			Module1.vtkThreshold_SetPointsDataTypeToDouble_124_1(__this__);
		 }

		
		 public unsafe void  SetPointsDataTypeToFloat()
		 {
			global::vtkThreshold* __this__=Module1.vtkThreshold_SafeDownCast_124_1((global::vtkObjectBase*)this.m_instance.ToPointer());
			if (IntPtr.Zero == (IntPtr)__this__)
			{
				throw new System.ApplicationException("Could not downcast pointer to native class.");
			}
			Module1.vtkThreshold_SetPointsDataTypeToFloat_124_1(__this__);
		 }

		
		 public unsafe  vtkThreshold():
			 base(false)
		 {
			bool success = false;
			try
			{
			 // The base is first built with false, then the pointer from the native allocation is
			 // attached; if either step throws, Dispose(true) releases the wrapper in the finally
			 // block.
			 IntPtr thisIntPtr = new IntPtr(Module1.std_new_vtkThreshold());
			 this.SetNativePointer(thisIntPtr);
			success = true;
			}
			finally
			{
				if(!success)
				  this.Dispose(true);
			}
		 }
		
		 public  vtkThreshold([MarshalAs(UnmanagedType.U1)] bool donothing):
			 base(donothing)
		 {
		 }
		
		 /// <summary>
		 /// Wraps an existing native pointer without allocating; this is the path used by
		 /// NewInstance and SafeDownCast.
		 /// </summary>
		 public  vtkThreshold(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst):
			 base(native,bConst)
		 {
		 }

		 /// <summary>
		 /// Both branches forward the disposing flag unchanged, so this class adds no cleanup of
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
