/*
 * Wraps a native unsigned long-long array held through the inherited m_instance and gives managed
 * code typed reads, writes, sizing and insertion of ulong values. Each instance method converts
 * m_instance into a typed pointer with Module1.buy, throws ApplicationException when that gives
 * null, then forwards the pointer and its arguments to one Module1 routine and returns that
 * routine's result unchanged. SafeDownCast casts another object's pointer in two steps and returns
 * null when only the typed step fails. The parameterless constructor attaches the pointer from
 * Module1.bvk, while the IntPtr constructor, used by NewInstance and SafeDownCast, wraps an
 * existing one.
 */
namespace vtk
{
    using System;
    
    /// <summary>
    /// Declares no fields of its own, so every value read or written lives behind the inherited
    /// m_instance.
    /// </summary>
    public class vtkUnsignedLongLongArray : vtkDataArray
    {
      public unsafe string GetClassName()
      {
         {   IntPtr native;
             {
                 // The typed pointer is worked out from m_instance on every call rather than
                 // cached, so the method follows whatever pointer the base currently holds.
                 global::vtkUnsignedLongLongArray* native_ret = Module1.buy((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 sbyte* native_ret_ = Module1.wg((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(native_ret_);
             }
             // PtrToStringAnsi copies the native text up to its first zero byte into a new managed
             // string, and a zero pointer gives null.
             return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
         }
      }
      public unsafe vtkUnsignedLongLongArray NewInstance()
      {
         {   IntPtr native;
             {
                 global::vtkUnsignedLongLongArray* native_ret = Module1.buy((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkUnsignedLongLongArray* _fixedret_ = Module1.buz(native_ret);
                 native = new IntPtr(_fixedret_);
             }
             // The pointer from Module1.buz is wrapped with false as the second argument, like the
             // SafeDownCast result.
             return new vtkUnsignedLongLongArray(native, false);
         }
      }
      public static unsafe vtkUnsignedLongLongArray SafeDownCast(vtkObject o)
      {
         {   IntPtr native;
             {
                 // o must be non-null, because GetNativePointer is called on it directly and a
                 // null argument throws NullReferenceException.
                 global::vtkObject* native_ret = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                 // A failed general object cast throws; a failed typed cast yields null.
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkUnsignedLongLongArray* _fixedret_ = Module1.buy((global::vtkObjectBase*)native_ret);
                 // Example: o wraps a long-long array of the signed kind. The general cast
                 // succeeds, Module1.buy gives null, and the caller gets null instead of an
                 // exception.
                 if (_fixedret_ == null) return null;
                 native = new IntPtr(_fixedret_);
             }
             return new vtkUnsignedLongLongArray(native, false);
         }
      }
      public unsafe ulong GetValue(int id) {
         
         global::vtkUnsignedLongLongArray* __dereferenced__this__;
         {
             global::vtkUnsignedLongLongArray* native_ret = Module1.buy((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // id reaches Module1.bve as given; this wrapper does no range check, so the accepted
         // indices are whatever the native call allows.
         return Module1.bve(__dereferenced__this__, id);
      }
      public unsafe void SetValue(int id, ulong value) {
         
         global::vtkUnsignedLongLongArray* __dereferenced__this__;
         {
             global::vtkUnsignedLongLongArray* native_ret = Module1.buy((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // Again there is no managed range check: id and value go to Module1.bvf together.
         Module1.bvf(__dereferenced__this__, id, value);
      }
      public unsafe void SetNumberOfValues(int number) {
         
         global::vtkUnsignedLongLongArray* __dereferenced__this__;
         {
             global::vtkUnsignedLongLongArray* native_ret = Module1.buy((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // number is forwarded without filtering, so zero or negative counts reach Module1.bvg as
         // given.
         Module1.bvg(__dereferenced__this__, number);
      }
      public unsafe void InsertValue(int id, ulong f) {
         
         global::vtkUnsignedLongLongArray* __dereferenced__this__;
         {
             global::vtkUnsignedLongLongArray* native_ret = Module1.buy((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // Like SetValue, but the call goes through Module1.bvh; id is not checked here.
         Module1.bvh(__dereferenced__this__, id, f);
      }
      public unsafe int InsertNextValue(ulong f) {
         
         global::vtkUnsignedLongLongArray* __dereferenced__this__;
         {
             global::vtkUnsignedLongLongArray* native_ret = Module1.buy((global::vtkObjectBase*)m_instance.ToPointer());
             if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
             __dereferenced__this__ = native_ret;
         }
         // The int from Module1.bvi is returned to the caller unchanged.
         return Module1.bvi(__dereferenced__this__, f);
      }
      public unsafe vtkUnsignedLongLongArray() 
         : base(false)
      {
         // The flag is set only after SetNativePointer returns. If Module1.bvk or SetNativePointer
         // throws, it stays false and the finally block disposes the half-built object.
         bool _ownsNativeInstance_ = false;
         try
         {
             IntPtr native = new IntPtr(Module1.bvk());
             SetNativePointer(native);
             _ownsNativeInstance_ = true;
         }
         finally
         {
             if (!_ownsNativeInstance_) base.Dispose(true);
         }
      }
      /// <summary>
      /// Hands the flag to the base constructor and attaches no native pointer.
      /// </summary>
      public vtkUnsignedLongLongArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) 
         : base(donothing)
      {
      }
      /// <summary>
      /// Wraps an existing pointer without any Module1 call.
      /// </summary>
      public vtkUnsignedLongLongArray(IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) 
         : base(native, bConst)
      {
      }
      unsafe private void __MarkUsall()
      {
      }
      protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
      {
         // Both branches end in base.Dispose with the value of disposing. The empty try adds no
         // cleanup, because the class has no fields to release.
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
