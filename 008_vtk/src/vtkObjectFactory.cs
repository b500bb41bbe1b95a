/*
 * Gives managed code the native object factory's static operations and per-instance queries. Each
 * method copies its string arguments into unmanaged ANSI buffers. It turns any wrapper argument
 * into a native pointer through a Module1 conversion call, which must return non-null, and then
 * makes one Module1 call. After that it frees the buffers and wraps any returned pointer in a new
 * managed wrapper. No managed fields exist, so any state shared between the static calls is held
 * by the native side. An instance either allocates a new native object in the parameterless
 * constructor or wraps a pointer it is given.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

public class vtkObjectFactory : vtkObject {
   public static unsafe vtkObject CreateInstance ( string arg0 )
   {
      // The ANSI copy sits in unmanaged memory and is freed only after the native call returns, so
      // the pointer stays valid for the whole call; a null string becomes a zero pointer.
      var native__arg0 = Marshal.StringToHGlobalAnsi(arg0);
      var native_ret = Module1.azw(native__arg0.ToPointer());
      // A new wrapper is built on every call, so two calls that return the same native object
      // still give two distinct managed objects.
      var ret = new vtkObject((IntPtr)native_ret, false);
      Marshal.FreeHGlobal ( (IntPtr) native__arg0);
      return ret;
   }
   public static unsafe void CreateAllInstance ( string arg0, vtkCollection retList )
   {
      var native__arg0 = Marshal.StringToHGlobalAnsi(arg0);
      var native_retList = retList.GetNativePointer();
      // The collection is converted with its own conversion call, not the one used for factories;
      // a null result raises ApplicationException before the native fill call runs.
      var _retListcomp = Module1.abt((void*) native_retList);
      if (_retListcomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      Module1.azx(native__arg0.ToPointer(), _retListcomp);
      Marshal.FreeHGlobal ( (IntPtr) native__arg0);
   }
   public static void ReHash ()
   {
      Module1.azy();
   }
   public static unsafe void RegisterFactory ( vtkObjectFactory arg0 )
   {
      var native_arg0 = arg0.GetNativePointer();
      // Register and UnRegister both pass the converted pointer, not the raw one; a null argument
      // throws NullReferenceException at GetNativePointer before any conversion happens.
      var _arg0comp = Module1.azt((void*) native_arg0);
      if (_arg0comp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      Module1.azz(_arg0comp);
   }
   public static unsafe void UnRegisterFactory ( vtkObjectFactory arg0 )
   {
      var native_arg0 = arg0.GetNativePointer();
      var _arg0comp = Module1.azt((void*) native_arg0);
      if (_arg0comp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      Module1.baa(_arg0comp);
   }
   public static void UnRegisterAllFactories ()
   {
      Module1.bab();
   }
   public static unsafe vtkObjectFactoryCollection GetRegisteredFactories ()
   {
      var ret = Module1.bac();
      return new vtkObjectFactoryCollection((IntPtr)ret, false);
   }
   public static unsafe int HasOverrideAny ( string className )
   {
      var native_className = Marshal.StringToHGlobalAnsi(className);
      // The native int is returned unchanged, and nothing here interprets it.
      var ret = Module1.bad(native_className.ToPointer());
      Marshal.FreeHGlobal ( (IntPtr) native_className);
      return ret;
   }
   public static unsafe void GetOverrideInformation ( string name, vtkOverrideInformationCollection arg1 )
   {
      var native_name = Marshal.StringToHGlobalAnsi(name);
      var native_arg1 = arg1.GetNativePointer();
      var _arg1comp = Module1.azv((void*) native_arg1);
      if (_arg1comp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      Module1.bae(native_name.ToPointer(), _arg1comp);
      Marshal.FreeHGlobal ( (IntPtr) native_name);
   }
   public static unsafe void SetAllEnableFlags ( int flag, string className, string subclassName )
   {
      var native_className = Marshal.StringToHGlobalAnsi(className);
      var native_subclassName = Marshal.StringToHGlobalAnsi(subclassName);
      // Each name has its own buffer, and both stay allocated until the native call has returned.
      Module1.baf(flag, native_className.ToPointer(), native_subclassName.ToPointer());
      Marshal.FreeHGlobal ( (IntPtr) native_className);
      Marshal.FreeHGlobal ( (IntPtr) native_subclassName);
   }
   public static unsafe void SetAllEnableFlags ( int flag, string className )
   {
      var native_className = Marshal.StringToHGlobalAnsi(className);
      Module1.baf(flag, native_className.ToPointer());
      Marshal.FreeHGlobal ( (IntPtr) native_className);
   }
   public unsafe string GetClassName ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.azt((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.wg((void*) _mecomp);
      // The native characters are copied into a managed string, and the native memory behind them
      // is not freed here; a zero pointer gives null.
      return Marshal.PtrToStringAnsi ((IntPtr)ret);
   }
   public unsafe vtkObjectFactory NewInstance ()
   {
      var native_me = this.GetNativePointer();
      var _mecomp = Module1.azt((void*) native_me);
      if (_mecomp == null)
      {throw new ApplicationException("Could not downcast pointer to native class.");}
      var ret = Module1.azu(_mecomp);
      return new vtkObjectFactory((IntPtr)ret, false);
   }
   public unsafe vtkObjectFactory () : base(false)
   {
       // If allocation or SetNativePointer throws, isValid stays false and the finally block
       // disposes the half-built base before the exception reaches the caller.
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
   /// <summary>
   /// Passes the flag to the base constructor and allocates no native object here.
   /// </summary>
   public vtkObjectFactory (bool donothing) : base(donothing)
   {
   }
   /// <summary>
   /// Wraps a native pointer that already exists, in the same way the factory-returning methods
   /// wrap their results.
   /// </summary>
   public vtkObjectFactory (IntPtr native,bool bConst) : base(native,bConst)
   {
   }
   private void ReleaseResources() {
   }
   /// <summary>
   /// Both branches pass the flag to base.Dispose, and this class adds no cleanup of its own.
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
