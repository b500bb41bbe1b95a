/*
 * Wraps a native record that describes one class override, giving read-only access to the
 * overridden class name, the overriding name, a description and the factory that supplied it. Each
 * getter converts this instance's pointer with the same Module1 conversion call, throws
 * ApplicationException on null, and then reads one value from the native object. String results
 * are copied into new managed strings, and the factory result is wrapped in a new
 * vtkObjectFactory.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkOverrideInformation : vtkObject {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bat((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkOverrideInformation NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bat((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      // The returned pointer goes into a new wrapper, so the result is a separate managed object
      // from this one.
      var ret = Module1.bau(_mecomp);
      return new vtkOverrideInformation((IntPtr)ret, false);
   }
   public unsafe string GetClassOverrideName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bat((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bav(_mecomp);
      // Returns a managed copy of the native characters, so later native changes do not alter the
      // returned string; a zero pointer gives null.
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe string GetClassOverrideWithName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bat((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.baw(_mecomp);
      // Read in the same way as the overridden class name, but through a different native call.
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe string GetDescription ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bat((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bax(_mecomp);
      // Read through its own native call, and returns null if the native side gives a zero
      // pointer.
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkObjectFactory GetObjectFactory ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bat((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bay(_mecomp);
      // Each call wraps the returned factory pointer in a new vtkObjectFactory, so comparing two
      // results by reference does not show whether they are the same native factory.
      return new vtkObjectFactory((IntPtr)ret, false);
   }
   public unsafe vtkOverrideInformation () : base(false)
   {
       // A failure before the pointer is stored leaves isValid false, and the finally block then
       // disposes the base.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.baz();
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
   public vtkOverrideInformation (bool donothing) : base(donothing)
   {
   }
   public vtkOverrideInformation (IntPtr native,bool bConst) : base(native,bConst)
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
