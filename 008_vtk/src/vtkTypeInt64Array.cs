/*
 * Wraps a native 64-bit integer array derived from vtkLongLongArray, whose value accessors it
 * inherits without change. GetClassName and NewInstance convert m_instance into a typed pointer
 * with Module1.bvu and throw ApplicationException when the result is null. SafeDownCast applies
 * the general cast and then Module1.bvu to another object's pointer and wraps what it gets. The
 * parameterless constructor attaches the pointer from Module1.bvw, while the IntPtr constructor
 * adopts an existing pointer.
 */
namespace vtk
{
    using System;
    
    public class vtkTypeInt64Array : vtkLongLongArray
    {
      public unsafe string GetClassName()
      {
         {   IntPtr native;
             {
                 // The pointer is recomputed each call rather than stored, so no state is shared
                 // between calls.
                 global::vtkTypeInt64Array* native_ret = Module1.bvu((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 sbyte* native_ret_ = Module1.wg((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(native_ret_);
             }
             // The text is copied into a new managed string; a zero pointer would produce null.
             return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
         }
      }
      public unsafe vtkTypeInt64Array NewInstance()
      {
         {   IntPtr native;
             {
                 global::vtkTypeInt64Array* native_ret = Module1.bvu((global::vtkObjectBase*)m_instance.ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeInt64Array* _fixedret_ = Module1.bvv(native_ret);
                 native = new IntPtr(_fixedret_);
             }
             // The pointer returned by Module1.bvv is wrapped with false as the second argument.
             return new vtkTypeInt64Array(native, false);
         }
      }
      public static unsafe vtkTypeInt64Array SafeDownCast(vtkObject o)
      {
         {   IntPtr native;
             {
                 // o must be non-null, since GetNativePointer is called on it before any check.
                 global::vtkObject* native_ret = Module1.xc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                 if (native_ret == null) throw new ApplicationException("Could not downcast pointer to native class.");
                 global::vtkTypeInt64Array* _fixedret_ = Module1.bvu((global::vtkObjectBase*)native_ret);
                 native = new IntPtr(_fixedret_);
             }
             return new vtkTypeInt64Array(native, false);
         }
      }
      public unsafe vtkTypeInt64Array() 
         : base(false)
      {
         // The flag is set only after Module1.bvw and SetNativePointer both return. If either
         // throws, the finally block disposes the object so it does not remain half built.
         bool _ownsNativeInstance_ = false;
         try
         {
             IntPtr native = new IntPtr(Module1.bvw());
             SetNativePointer(native);
             _ownsNativeInstance_ = true;
         }
         finally
         {
             if (!_ownsNativeInstance_) base.Dispose(true);
         }
      }
      public vtkTypeInt64Array([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) 
         : base(donothing)
      {
      }
      /// <summary>
      /// Wraps the given pointer as is; NewInstance and SafeDownCast rely on this constructor.
      /// </summary>
      public vtkTypeInt64Array(IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) 
         : base(native, bConst)
      {
      }
      unsafe private void __MarkUsall()
      {
      }
      protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
      {
         // The value of disposing reaches base.Dispose on both branches, and this class has no
         // fields to release first.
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
