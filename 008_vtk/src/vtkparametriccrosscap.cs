/*
 * Wraps a further native parametric surface type under vtkParametricFunction, exposing its class
 * name, a new instance and a typed cast. Each method sends this object's pointer through one
 * Module1 conversion call, throws ApplicationException on a null result, and wraps or copies what
 * the native call returns. Constructors either allocate a fresh native object or adopt a pointer
 * they are given.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkParametricCrossCap : vtkParametricFunction {
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbk((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkParametricCrossCap NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.bbk((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.bbl(_mecomp);
      // The new native object is wrapped in a new managed instance that is independent of this
      // one.
      return new vtkParametricCrossCap((IntPtr)ret, false);
   }
   public static unsafe vtkParametricCrossCap SafeDownCast ( vtkObject o )
   {
      var native_o = o.GetNativePointer();
      var _ocomp = Module1.xc((void*) native_o);
      if (_ocomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      // This type's conversion is applied to the already-checked general pointer, and its result
      // is wrapped without another null check.
      var ret = Module1.bbk((void*) _ocomp);
      return new vtkParametricCrossCap((IntPtr)ret, false);
   }
   public unsafe vtkParametricCrossCap () : base(false)
   {
       // Any exception raised before the pointer is stored leaves isValid false, which triggers
       // base disposal in the finally block.
       var isValid = false;
       try
       {
           var ptr = (IntPtr)Module1.bbm();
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
   public vtkParametricCrossCap (bool donothing) : base(donothing)
   {
   }
   public vtkParametricCrossCap (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
   /// <summary>
   /// No class-specific cleanup happens; the flag goes straight to base.Dispose.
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
