/*
 * Wraps a native collection of factories, with typed adding, item-by-item reading and a cast from
 * any wrapped object. Every instance method first turns this object's pointer into the
 * collection's native form through the same Module1 conversion call and throws
 * ApplicationException if that gives null. It then makes a single native call. The wrapper holds
 * no managed cursor, so any position that GetNextItem moves through lives in the native object.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkObjectFactoryCollection : vtkCollection {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bag((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkObjectFactoryCollection NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bag((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bah(_mecomp);
      return new vtkObjectFactoryCollection((IntPtr)ret, false);
   }
   public static unsafe vtkObjectFactoryCollection SafeDownCast ( vtkObject o )
   {
      var native_o = o.GetNativePointer();
      // The pointer is first converted through the general object conversion and null-checked. It
      // is then passed to this collection's conversion, and that result is wrapped directly.
      var _ocomp = Module1.xc((void*) native_o);
      if (_ocomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bag((void*) _ocomp);
      return new vtkObjectFactoryCollection((IntPtr)ret, false);
   }
   public unsafe void AddItem ( vtkObjectFactory t )
   {
      var native_t = t.GetNativePointer();
      // The item is converted and checked before the collection, so an item that cannot be used
      // throws before this collection's pointer is read.
      var _ttcomp = Module1.azt((void*) native_t);
      if (_ttcomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bag((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      Module1.bai(_mecomp, _ttcomp);
   }
   public unsafe vtkObjectFactory GetNextItem ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bag((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.baj(_mecomp);
      // Each call builds a new wrapper, even when the native side returns an object it has
      // returned before.
      return new vtkObjectFactory((IntPtr)ret, false);
   }
   public unsafe vtkObjectFactoryCollection () : base(false)
   {
       // If native allocation or SetNativePointer fails, the finally block disposes the base so no
       // half-built wrapper is left, and the exception still propagates.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.bak();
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
   public vtkObjectFactoryCollection (bool donothing) : base(donothing)
   {
   }
   public vtkObjectFactoryCollection (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
   protected override void Dispose(bool disposing){
   if(disposing){
   try{
   // ReleaseResources has an empty body, so disposing comes down to the base class's Dispose.
   ReleaseResources();
   }finally{
   base.Dispose(disposing);}
   }else{
   base.Dispose(disposing);
   }
   }
}
}
