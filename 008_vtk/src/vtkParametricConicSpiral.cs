/*
 * Wraps one native parametric surface type under vtkParametricFunction and adds its class name, a
 * new instance and a typed cast. Each method converts the stored pointer through this type's
 * Module1 conversion call and throws ApplicationException on a null result. The parameterless
 * constructor allocates its own native object, while the pointer constructor adopts one it is
 * given.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkParametricConicSpiral : vtkParametricFunction {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbh((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkParametricConicSpiral NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbh((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bbi(_mecomp);
      // Returns a new wrapper around a new native object of the same kind.
      return new vtkParametricConicSpiral((IntPtr)ret, false);
   }
   public static unsafe vtkParametricConicSpiral SafeDownCast ( vtkObject o )
   {
      var native_o = o.GetNativePointer();
      // Null is checked only on the general object conversion, and the typed conversion's result
      // is wrapped as it is returned.
      var _ocomp = Module1.xc((void*) native_o);
      if (_ocomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bbh((void*) _ocomp);
      return new vtkParametricConicSpiral((IntPtr)ret, false);
   }
   public unsafe vtkParametricConicSpiral () : base(false)
   {
       // The flag stays false until SetNativePointer succeeds, and the finally block disposes the
       // base if it is still false.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.bbj();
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
   public vtkParametricConicSpiral (bool donothing) : base(donothing)
   {
   }
   public vtkParametricConicSpiral (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
   /// <summary>
   /// This class adds no cleanup of its own, and both branches pass the flag on to base.Dispose.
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
