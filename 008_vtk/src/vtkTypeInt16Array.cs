/*
 * Wraps a native 16-bit integer array that extends vtkShortArray, adding only type-specific name
 * lookup, instance creation, casting and construction, with no value accessors of its own.
 * GetClassName and NewInstance get a typed pointer from m_instance through Module1.bvo and throw
 * ApplicationException if it is null. SafeDownCast applies the same conversion to another object's
 * pointer. The parameterless constructor stores the pointer from Module1.bvq, while the IntPtr
 * constructor wraps an existing one.
 */
namespace vtk
{
    using System;
    
    public class vtkTypeInt16Array : vtkShortArray
    {
      public unsafe string GetClassName()
      {
         {   IntPtr native;
             {
                 // The pointer is derived again on each call rather than kept, so the method
                 // follows the current m_instance.
                 global::vtkTypeInt16Array* native_ret = Module1.bvo((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 sbyte* native_ret_ = Module1.wg((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(native_ret_);
             }
             // PtrToStringAnsi copies the text into a managed string, so the result stays valid
             // whatever happens to native memory later.
             return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
         }
      }
      public unsafe vtkTypeInt16Array NewInstance()
      {
         {   IntPtr native;
             {
                 global::vtkTypeInt16Array* native_ret = Module1.bvo((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeInt16Array* _fixedret_ = Module1.bvp(native_ret);
                 native = new IntPtr(_fixedret_);
             }
             return new vtkTypeInt16Array(native, false);
         }
      }
      public static unsafe vtkTypeInt16Array SafeDownCast(vtkObject o)
      {
         {   IntPtr native;
             {
                 // o must not be null; GetNativePointer is called on it before any check.
                 global::vtkObject* native_ret = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 // The general object cast throws on failure; a failed typed cast yields null.
                 global::vtkTypeInt16Array* _fixedret_ = Module1.bvo((global::vtkObjectBase*)native_ret);
                 // Example: o wraps an object of some other array type, so the general cast
                 // succeeds, the typed cast gives null, and the caller receives null rather than
                 // an exception.
                 if (_fixedret_ == null) return null;
                 native = new IntPtr(_fixedret_);
             }
             return new vtkTypeInt16Array(native, false);
         }
      }
      public unsafe vtkTypeInt16Array() 
         : base(false)
      {
         // SetNativePointer must return before the flag is set, so a throw from Module1.bvq or
         // SetNativePointer makes the finally block dispose the object.
         bool _ownsNativeInstance_ = false;
         try
         {
             IntPtr native = new IntPtr(Module1.bvq());
             SetNativePointer(native);
             _ownsNativeInstance_ = true;
         }
         finally
         {
             if (!_ownsNativeInstance_) base.Dispose(true);
         }
      }
      public vtkTypeInt16Array([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) 
         : base(donothing)
      {
      }
      /// <summary>
      /// Wraps an existing pointer without any Module1 call; NewInstance and SafeDownCast create
      /// their results this way.
      /// </summary>
      public vtkTypeInt16Array(IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) 
         : base(native, bConst)
      {
      }
      unsafe private void __MarkUsall()
      {
      }
      protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
      {
         // Either branch reaches base.Dispose with the same flag, because this class holds no
         // fields to release itself.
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
