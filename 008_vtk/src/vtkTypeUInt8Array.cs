/*
 * Wraps a native unsigned 8-bit array derived from vtkUnsignedCharArray and adds only typed
 * lookup, instance creation, casting and construction. GetClassName and NewInstance get a typed
 * pointer from m_instance through Module1.bvx and throw ApplicationException when it is null.
 * SafeDownCast runs a general cast on another object's pointer, throwing on null, before applying
 * Module1.bvx. The parameterless constructor stores the pointer from Module1.bvz with
 * SetNativePointer, while the IntPtr constructor wraps a pointer that already exists.
 */
namespace vtk
{
    using System;
    
    public class vtkTypeUInt8Array : vtkUnsignedCharArray
    {
      public unsafe string GetClassName()
      {
         {   IntPtr native;
             {
                 // Because it is derived again on each call, the typed pointer always matches the
                 // current m_instance.
                 global::vtkTypeUInt8Array* native_ret = Module1.bvx((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 sbyte* native_ret_ = Module1.wg((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(native_ret_);
             }
             // The result is a managed copy read up to the first zero byte, or null for a zero
             // pointer.
             return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
         }
      }
      public unsafe vtkTypeUInt8Array NewInstance()
      {
         {   IntPtr native;
             {
                 global::vtkTypeUInt8Array* native_ret = Module1.bvx((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeUInt8Array* _fixedret_ = Module1.bvy(native_ret);
                 native = new IntPtr(_fixedret_);
             }
             // Module1.bvy's pointer is wrapped with false as the second argument.
             return new vtkTypeUInt8Array(native, false);
         }
      }
      public static unsafe vtkTypeUInt8Array SafeDownCast(vtkObject o)
      {
         {   IntPtr native;
             {
                 // Passing null for o throws NullReferenceException here, before any native call.
                 global::vtkObject* native_ret = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeUInt8Array* _fixedret_ = Module1.bvx((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(_fixedret_);
             }
             return new vtkTypeUInt8Array(native, false);
         }
      }
      public unsafe vtkTypeUInt8Array() 
         : base(false)
      {
         // The flag turns true only after both native steps succeed; otherwise the finally block
         // disposes the half-built object.
         bool _ownsNativeInstance_ = false;
         try
         {
             IntPtr native = new IntPtr(Module1.bvz());
             SetNativePointer(native);
             _ownsNativeInstance_ = true;
         }
         finally
         {
             if (!_ownsNativeInstance_) base.Dispose(true);
         }
      }
      public vtkTypeUInt8Array([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) 
         : base(donothing)
      {
      }
      /// <summary>
      /// Wraps a given pointer without calling into Module1.
      /// </summary>
      public vtkTypeUInt8Array(IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) 
         : base(native, bConst)
      {
      }
      unsafe private void __MarkUsall()
      {
      }
      protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
      {
         // Either way base.Dispose receives the value of disposing, because the class holds no
         // fields to clean up.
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
