/*
 * Wraps the native vtkFeatureEdges object for managed code. GetClassName, NewInstance, SetLocator
 * and CreateDefaultLocator each pass m_instance through Module1.ale, throw ApplicationException
 * when that yields null, and then forward to one Module1 call. The default constructor creates the
 * native object through Module1.alg and registers it with SetNativePointer. The other two
 * constructors hand their arguments to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{


public class vtkFeatureEdges : vtkPolyDataAlgorithm{


public string GetClassName()
{
IntPtr ptr0 = m_instance;
  unsafe {
      // Throwing here means Module1.qj never receives a null pointer.
      void* ptr1 = Module1.ale((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)(ptr1));
    IntPtr ptr3 = new IntPtr(ptr2);
    // PtrToStringAnsi copies the native characters into a new managed string, and the native
    // buffer is not freed here.
    return Marshal.PtrToStringAnsi(ptr3);
 }//unsafe
}
public vtkFeatureEdges NewInstance()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.ale((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    void* ptr2 = Module1.alf((global::vtkFeatureEdges*)(ptr1));
    IntPtr ptr3 = new IntPtr(ptr2);
    // The new wrapper gets bConst false, the same flag SafeDownCast uses for the wrapper it
    // returns.
    return new vtkFeatureEdges(ptr3,false);
 }//unsafe
}
public static vtkFeatureEdges SafeDownCast(vtkObject o)
{
IntPtr ptr0 = o.GetNativePointer();
  unsafe {
      // A failed cast returns null here. A null o fails earlier with NullReferenceException.
      void* ptr1 = Module1.py((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // Unlike the check above, a null from Module1.ale returns null instead of throwing, so callers
    // must test the result.
    void* ptr2 = Module1.ale((global::vtkObjectBase*)(ptr1));
  if(ptr2 == null) {
    return null;
  }
    IntPtr ptr3 = new IntPtr(ptr2);
    return new vtkFeatureEdges(ptr3,false);
 }//unsafe
}
public void SetLocator(vtkPointLocator locator)
{
IntPtr ptr0 = locator.GetNativePointer();
  unsafe {
      // The locator is checked with Module1.ua before this object's own pointer, so a failure on
      // either side throws before Module1.alh is called.
      void* ptr1 = Module1.ua((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.ale((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alh((global::vtkFeatureEdges*)(ptr3),(global::vtkPointLocator*)(ptr1));
 }//unsafe
}
public void CreateDefaultLocator()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.ale((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.ali((global::vtkFeatureEdges*)(ptr1));
 }//unsafe
}
//----default constructor ----
public vtkFeatureEdges() : base(false) {
// success stays false if Module1.alg or SetNativePointer throws, so the finally block disposes the
// partly built wrapper and the exception still propagates.
bool success = false;
try{
  unsafe {
    IntPtr ptr0 =new IntPtr( Module1.alg());
    SetNativePointer(ptr0);
    success = true;
 }//unsafe
}//try
finally {
   if(!success){
      Dispose(true);
   }
}//finally
}//constructor


/// <summary>
/// Passes donothing to the base constructor and creates no native object in this body.
/// </summary>
public vtkFeatureEdges([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing){}
/// <summary>
/// Wraps an existing native pointer, as NewInstance and SafeDownCast do, without calling
/// Module1.alg.
/// </summary>
public vtkFeatureEdges(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst){}
private void ReleaseManaged(){}


   //----------------------dispose logic-------------------
   protected override void  Dispose([MarshalAs(UnmanagedType.U1)] bool a)
   {
      // With true, ReleaseManaged runs first and base.Dispose(true) still runs in finally if it
      // throws. With false, only the base teardown runs.
      if (a==true)
      {
         try
         {
            this.ReleaseManaged();
         }
         finally
         {
            base.Dispose(true);
         }
      }
      else
      {
        base.Dispose(false);
      }
   }
}}
