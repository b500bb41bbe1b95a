/*
 * Wraps a native collection of override records, with typed adding and item-by-item reading. Its
 * conversion call is the same one that vtkObjectFactory.GetOverrideInformation applies to the
 * collection passed to it, so a collection built here can be handed to that method to be filled.
 * Every method throws ApplicationException when a conversion gives null, and no managed cursor is
 * kept between GetNextItem calls.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkOverrideInformationCollection : vtkCollection {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.azv((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkOverrideInformationCollection NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.azv((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bba(_mecomp);
      return new vtkOverrideInformationCollection((IntPtr)ret, false);
   }
   public unsafe void AddItem ( vtkOverrideInformation arg0 )
   {
      var native_arg0 = arg0.GetNativePointer();
      // The record is converted with the same call that vtkOverrideInformation uses on itself, and
      // it is checked before this collection is touched.
      var _arg0comp = Module1.bat((void*) native_arg0);
      if (_arg0comp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.azv((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      Module1.bbb(_mecomp, _arg0comp);
   }
   public unsafe vtkOverrideInformation GetNextItem ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.azv((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bbc(_mecomp);
      // A new vtkOverrideInformation wrapper is created for every item returned.
      return new vtkOverrideInformation((IntPtr)ret, false);
   }
   public unsafe vtkOverrideInformationCollection () : base(false)
   {
       // If creation fails, the finally block disposes the base before the exception propagates.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.bbd();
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
   public vtkOverrideInformationCollection (bool donothing) : base(donothing)
   {
   }
   public vtkOverrideInformationCollection (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
   protected override void Dispose(bool disposing){
   if(disposing){
   try{
   // ReleaseResources is empty, so only the base class's Dispose does any work.
   ReleaseResources();
   }finally{
   base.Dispose(disposing);}
   }else{
   base.Dispose(disposing);
   }
   }
}
}
