/*
 * Wraps a native long-long array object held through the inherited m_instance, giving managed code
 * typed access to its values. Each instance method first turns m_instance into a typed pointer
 * with Module1.bul and throws ApplicationException when that gives null, then passes the pointer
 * and its arguments to one Module1 routine and returns that routine's result unchanged. An
 * instance either gets its pointer in the parameterless constructor from Module1.bux, stored with
 * SetNativePointer, or wraps an existing pointer through the IntPtr constructor, which NewInstance
 * and SafeDownCast use. Dispose adds nothing and defers to the vtkDataArray base.
 */
namespace vtk
{
    using System;
    
    /// <summary>
    /// Declares no fields of its own, so all state lives behind the inherited m_instance and is
    /// reached only through Module1 calls.
    /// </summary>
    public class vtkLongLongArray : vtkDataArray
    {
      public unsafe string GetClassName()
      {
         {   IntPtr native;
             {
                 // The typed pointer is worked out again from m_instance on every call rather than
                 // cached, so the method always acts on whatever native pointer the base holds at
                 // that moment.
                 global::vtkLongLongArray* native_ret = Module1.bul((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 sbyte* native_ret_ = Module1.wg((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(native_ret_);
             }
             // PtrToStringAnsi copies the bytes up to the first zero into a new managed string, so
             // the returned string does not depend on native memory afterwards; a zero pointer
             // gives null.
             return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
         }
      }
      public unsafe vtkLongLongArray NewInstance()
      {
         {   IntPtr native;
             {
                 global::vtkLongLongArray* native_ret = Module1.bul((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkLongLongArray* _fixedret_ = Module1.bum(native_ret);
                 native = new IntPtr(_fixedret_);
             }
             // Wraps the pointer from Module1.bum with false as the second argument, the same way
             // SafeDownCast builds its result.
             return new vtkLongLongArray(native, false);
         }
      }
      public static unsafe vtkLongLongArray SafeDownCast(vtkObject o)
      {
         {   IntPtr native;
             {
                 // o must not be null, because GetNativePointer is called on it directly and a
                 // null argument throws NullReferenceException before any native call.
                 global::vtkObject* native_ret = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 // The second cast runs on the pointer already checked by the first, so the object
                 // passes through two conversions in a fixed order.
                 global::vtkLongLongArray* _fixedret_ = Module1.bul((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(_fixedret_);
             }
             return new vtkLongLongArray(native, false);
         }
      }
      public unsafe long GetValue(int id) {
         
         global::vtkLongLongArray* __dereferenced__this__;
         {
             global::vtkLongLongArray* native_ret = Module1.bul((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // id goes to Module1.bur exactly as given; this wrapper does no range check, so the valid
         // indices are whatever the native call accepts.
         return Module1.bur(__dereferenced__this__, id);
      }
      public unsafe void SetValue(int id, long value) {
         
         global::vtkLongLongArray* __dereferenced__this__;
         {
             global::vtkLongLongArray* native_ret = Module1.bul((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // Like GetValue, the wrapper does no range check before passing id and value to
         // Module1.bus.
         Module1.bus(__dereferenced__this__, id, value);
      }
      public unsafe void SetNumberOfValues(int number) {
         
         global::vtkLongLongArray* __dereferenced__this__;
         {
             global::vtkLongLongArray* native_ret = Module1.bul((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // number is passed on as given, and zero or negative counts are not filtered here.
         Module1.but(__dereferenced__this__, number);
      }
      public unsafe void InsertValue(int id, long f) {
         
         global::vtkLongLongArray* __dereferenced__this__;
         {
             global::vtkLongLongArray* native_ret = Module1.bul((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         Module1.buu(__dereferenced__this__, id, f);
      }
      public unsafe int InsertNextValue(long f) {
         
         global::vtkLongLongArray* __dereferenced__this__;
         {
             global::vtkLongLongArray* native_ret = Module1.bul((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // The int from Module1.buv comes back to the caller unchanged.
         return Module1.buv(__dereferenced__this__, f);
      }
      public unsafe vtkLongLongArray() 
         : base(false)
      {
         // The flag becomes true only after SetNativePointer returns. If Module1.bux or
         // SetNativePointer throws, it stays false and the finally block disposes the half-built
         // object; on success the finally block does nothing.
         bool _ownsNativeInstance_ = false;
         try
         {
             IntPtr native = new IntPtr(Module1.bux());
             SetNativePointer(native);
             _ownsNativeInstance_ = true;
         }
         finally
         {
             if (!_ownsNativeInstance_) base.Dispose(true);
         }
      }
      /// <summary>
      /// Passes the flag to the base constructor and attaches no native pointer.
      /// </summary>
      public vtkLongLongArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) 
         : base(donothing)
      {
      }
      /// <summary>
      /// Makes no Module1 call; it only hands the given pointer and flag to the base.
      /// </summary>
      public vtkLongLongArray(IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) 
         : base(native, bConst)
      {
      }
      unsafe private void __MarkUsall()
      {
      }
      protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
      {
         // Both branches end in base.Dispose with a value equal to disposing. The empty try leaves
         // the true branch nothing extra to release, since the class has no fields.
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
