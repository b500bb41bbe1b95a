/*
 * Wraps another native parametric surface type under vtkParametricFunction, with its class name, a
 * new instance and a typed cast. Every method converts the stored pointer through this type's own
 * Module1 conversion call and raises ApplicationException when that gives null. The parameterless
 * constructor allocates a native object and disposes the base if that fails.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkParametricBoy : vtkParametricFunction {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbe((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkParametricBoy NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbe((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bbf(_mecomp);
      // Each result is a new wrapper around a newly created native object.
      return new vtkParametricBoy((IntPtr)ret, false);
   }
   public static unsafe vtkParametricBoy SafeDownCast ( vtkObject o )
   {
      var native_o = o.GetNativePointer();
      // A null argument throws NullReferenceException here, before any conversion is attempted.
      var _ocomp = Module1.xc((void*) native_o);
      if (_ocomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bbe((void*) _ocomp);
      return new vtkParametricBoy((IntPtr)ret, false);
   }
   public unsafe vtkParametricBoy () : base(false)
   {
       // The finally block disposes the base only when the pointer was never stored.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.bbg();
           SetNativePointer(ptr);
           isValid = true;
       }
       finally
       {
           if (!isValid)
           {
               base.Dispose(true);
           }
       }
   }
   public vtkParametricBoy (bool donothing) : base(donothing)
   {
   }
   public vtkParametricBoy (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
   /// <summary>
   /// Disposal always ends in base.Dispose with the same flag.
   /// </summary>
   protected override void Dispose(bool disposing){
   if(disposing){
   try{
   }finally{
   base.Dispose(disposing);}
   }else{
   base.Dispose(disposing);
   }
   }
}
}
