/*
 * Wraps a native 8-bit integer array derived from vtkCharArray and supplies only typed name
 * lookup, instance creation, casting and construction. GetClassName and NewInstance first get a
 * typed pointer from the inherited m_instance with Module1.bvl and throw ApplicationException when
 * it is null. SafeDownCast casts another object's pointer in two steps, a general cast checked for
 * null and then Module1.bvl. The parameterless constructor stores the pointer from Module1.bvn,
 * while the IntPtr constructor wraps a pointer that already exists.
 */
namespace vtk
{
    using System;
    
    public class vtkTypeInt8Array : vtkCharArray
    {
      public unsafe string GetClassName()
      {
         {   IntPtr native;
             {
                 // The conversion is repeated on each call, so a pointer replaced in the base is
                 // picked up automatically.
                 global::vtkTypeInt8Array* native_ret = Module1.bvl((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 sbyte* native_ret_ = Module1.wg((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(native_ret_);
             }
             // PtrToStringAnsi reads up to the first zero byte and returns a managed copy, or null
             // for a zero pointer.
             return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
         }
      }
      public unsafe vtkTypeInt8Array NewInstance()
      {
         {   IntPtr native;
             {
                 global::vtkTypeInt8Array* native_ret = Module1.bvl((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeInt8Array* _fixedret_ = Module1.bvm(native_ret);
                 native = new IntPtr(_fixedret_);
             }
             // The pointer from Module1.bvm becomes a new wrapper with false as the second
             // argument.
             return new vtkTypeInt8Array(native, false);
         }
      }
      public static unsafe vtkTypeInt8Array SafeDownCast(vtkObject o)
      {
         {   IntPtr native;
             {
                 // Calling GetNativePointer directly means a null o throws NullReferenceException.
                 global::vtkObject* native_ret = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeInt8Array* _fixedret_ = Module1.bvl((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(_fixedret_);
             }
             return new vtkTypeInt8Array(native, false);
         }
      }
      public unsafe vtkTypeInt8Array() 
         : base(false)
      {
         // The flag turns true only at the end, so an exception from Module1.bvn or
         // SetNativePointer leads the finally block to dispose the object.
         bool _ownsNativeInstance_ = false;
         try
         {
             IntPtr native = new IntPtr(Module1.bvn());
             SetNativePointer(native);
             _ownsNativeInstance_ = true;
         }
         finally
         {
             if (!_ownsNativeInstance_) base.Dispose(true);
         }
      }
      public vtkTypeInt8Array([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) 
         : base(donothing)
      {
      }
      /// <summary>
      /// Wraps an existing pointer without calling into Module1.
      /// </summary>
      public vtkTypeInt8Array(IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) 
         : base(native, bConst)
      {
      }
      unsafe private void __MarkUsall()
      {
      }
      protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
      {
         // Both branches pass disposing to base.Dispose unchanged in value. The empty try leaves
         // nothing extra, since no fields are declared.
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
