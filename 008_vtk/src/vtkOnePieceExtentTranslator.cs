/*
 * Wraps a native extent translator subtype and exposes its class name, a new instance of the same
 * kind and a cast from any wrapped object. Each call converts the stored pointer with one Module1
 * conversion call, raises ApplicationException on a null result, and then wraps or copies whatever
 * the native call returns. The parameterless constructor allocates a native object and disposes
 * the base if that fails.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkOnePieceExtentTranslator : vtkExtentTranslator {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bal((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkOnePieceExtentTranslator NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bal((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bam(_mecomp);
      // The new native object is returned in a fresh wrapper, separate from this one.
      return new vtkOnePieceExtentTranslator((IntPtr)ret, false);
   }
   public static unsafe vtkOnePieceExtentTranslator SafeDownCast ( vtkObject o )
   {
      var native_o = o.GetNativePointer();
      // A null argument throws NullReferenceException here. A non-null object whose general
      // conversion gives null raises ApplicationException instead.
      var _ocomp = Module1.xc((void*) native_o);
      if (_ocomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bal((void*) _ocomp);
      return new vtkOnePieceExtentTranslator((IntPtr)ret, false);
   }
   public unsafe vtkOnePieceExtentTranslator () : base(false)
   {
       // isValid is set only after the pointer has been stored, so any earlier failure sends the
       // finally block into base disposal.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.ban();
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
   public vtkOnePieceExtentTranslator (bool donothing) : base(donothing)
   {
   }
   public vtkOnePieceExtentTranslator (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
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
