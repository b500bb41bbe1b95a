/*
 * Wraps the native base type shared by the parametric surface wrappers, which derive from it and
 * add their own conversion calls and constructors. GetClassName and NewInstance convert this
 * instance's pointer through one Module1 call and throw ApplicationException on a null result. The
 * string result is copied into a managed string, and the new instance is returned in a new
 * wrapper.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkParametricFunction : vtkObject {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbz((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkParametricFunction NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbz((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bca(_mecomp);
      return new vtkParametricFunction((IntPtr)ret, false);
   }
   public unsafe vtkParametricFunction () : base(false)
   {
       // If native allocation or SetNativePointer throws, the base is disposed in the finally
       // block and the exception continues to the caller.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.we();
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
   public vtkParametricFunction (bool donothing) : base(donothing)
   {
   }
   public vtkParametricFunction (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
   protected override void Dispose(bool disposing){
   if(disposing){
   try{
   // ReleaseResources is empty, so disposing comes down to the base class's Dispose.
   ReleaseResources();
   }finally{
   base.Dispose(disposing);}
   }else{
   base.Dispose(disposing);
   }
   }
}
}
