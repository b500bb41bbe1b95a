/*
 * Wraps a native 32-bit integer array derived from vtkIntArray and adds only class-name lookup,
 * instance creation, casting and construction. GetClassName and NewInstance derive a typed pointer
 * from m_instance with Module1.bvr and throw ApplicationException on null. SafeDownCast runs a
 * general cast and then the typed cast on another object's pointer, and returns null when only the
 * typed cast fails. The parameterless constructor attaches the pointer from Module1.bvt, while the
 * IntPtr constructor wraps one supplied by the caller.
 */
namespace vtk
{
    using System;
    
    public class vtkTypeInt32Array : vtkIntArray
    {
      public unsafe string GetClassName()
      {
         {   IntPtr native;
             {
                 // Looking the pointer up on every call keeps the method tied to whatever pointer
                 // m_instance currently holds.
                 global::vtkTypeInt32Array* native_ret = Module1.bvr((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 sbyte* native_ret_ = Module1.wg((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(native_ret_);
             }
             // The managed string is a copy read up to the first zero byte, and a zero pointer
             // gives null.
             return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
         }
      }
      public unsafe vtkTypeInt32Array NewInstance()
      {
         {   IntPtr native;
             {
                 global::vtkTypeInt32Array* native_ret = Module1.bvr((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeInt32Array* _fixedret_ = Module1.bvs(native_ret);
                 native = new IntPtr(_fixedret_);
             }
             // The new wrapper gets false as its second constructor argument, as SafeDownCast
             // results do.
             return new vtkTypeInt32Array(native, false);
         }
      }
      public static unsafe vtkTypeInt32Array SafeDownCast(vtkObject o)
      {
         {   IntPtr native;
             {
                 // A null o throws NullReferenceException here, because GetNativePointer is called
                 // on it directly.
                 global::vtkObject* native_ret = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 // The general object cast throws on null; a null typed cast result returns null.
                 global::vtkTypeInt32Array* _fixedret_ = Module1.bvr((global::vtkObjectBase*)native_ret);
                 // Example: passing a wrapper around an unrelated array class gets past the first
                 // check, then returns null at this line.
                 if (_fixedret_ == null) return null;
                 native = new IntPtr(_fixedret_);
             }
             return new vtkTypeInt32Array(native, false);
         }
      }
      public unsafe vtkTypeInt32Array() 
         : base(false)
      {
         // Because the flag is set last, any exception from Module1.bvt or SetNativePointer leaves
         // it false, and the finally block disposes the partly built object.
         bool _ownsNativeInstance_ = false;
         try
         {
             IntPtr native = new IntPtr(Module1.bvt());
             SetNativePointer(native);
             _ownsNativeInstance_ = true;
         }
         finally
         {
             if (!_ownsNativeInstance_) base.Dispose(true);
         }
      }
      public vtkTypeInt32Array([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) 
         : base(donothing)
      {
      }
      /// <summary>
      /// No native call is made; the pointer and flag go straight to the base.
      /// </summary>
      public vtkTypeInt32Array(IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) 
         : base(native, bConst)
      {
      }
      unsafe private void __MarkUsall()
      {
      }
      protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
      {
         // Both paths call base.Dispose with the value of disposing. The empty try adds no
         // cleanup, because the class declares no fields.
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(disposing);
         }
      }
   }
}
