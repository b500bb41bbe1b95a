/*
 * Wraps a native caption actor from vtkHybrid with creation, class-name lookup, fresh-instance
 * creation and a checked downcast. The axes actor wrapper hands out objects of this type from its
 * caption getters. Its Dispose adds a cleanup step on the disposing path before the base class is
 * disposed.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    public class vtkCaptionActor2D : vtkActor2D
    {
      private const string NativeLib = "vtkHybrid";

      /// <summary>
      /// Hides the base method with new and returns a managed copy of the native class name.
      /// </summary>
      public new unsafe string GetClassName() {
        IntPtr native = vtkCaptionActor2D_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* result = vtkCaptionActor2D_StringGetClassName(native);
        IntPtr intptr = new IntPtr((void*) result);

        return Marshal.PtrToStringAnsi(intptr);
      }

      public unsafe vtkCaptionActor2D NewInstance()
      {
        IntPtr native = vtkCaptionActor2D_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkCaptionActor2D_NewInstance(native);

        return new vtkCaptionActor2D(intptr, false);
      }
      /// <summary>
      /// Returns null when the second, class-specific cast yields zero. It throws when the generic
      /// vtkObject cast yields zero.
      /// </summary>
      public new static unsafe vtkCaptionActor2D SafeDownCast(vtkObject o)
      {
        IntPtr native = vtkObject_SafeDownCast(o.GetNativePointer());
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkCaptionActor2D_SafeDownCast(native);
        if (intptr == IntPtr.Zero) {
          return null;
        }

        return new vtkCaptionActor2D(intptr, false);
      }
      /// <summary>
      /// Guarded creation: a throw from vtkCaptionActor2D_New or SetNativePointer leaves
      /// _ptrAllocated false, so Dispose(true) runs first.
      /// </summary>
      public unsafe vtkCaptionActor2D() : base(false)
      {
        bool _ptrAllocated = false;
        try
        {
           IntPtr ret = vtkCaptionActor2D_New();
           SetNativePointer(ret);
           _ptrAllocated = true;
        }
        finally
        {
           if (!_ptrAllocated)
             Dispose(true);
        }

      }
      public vtkCaptionActor2D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
        // **** donothing is ignored because this class has no new non-static members.
      }

      /// <summary>
      /// Wraps an existing pointer. The vtkAxesActor caption getters use this constructor with
      /// false.
      /// </summary>
      public vtkCaptionActor2D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst)
      {
      }

      /// <summary>
      /// Called only from Dispose(true), never on the finalizer path.
      /// </summary>
      private void CleanupDelegates()
      {
      }

      /// <summary>
      /// The try/finally makes base.Dispose(true) run even if CleanupDelegates throws. The
      /// finalizer path (false) skips the cleanup step and goes straight to the base.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
        if (disposing)
        {
          try
          {
            CleanupDelegates();
          }
          finally
          {
            base.Dispose(true);
          }
        }
        else
        {
          base.Dispose(false);
        }
      }

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkObject_SafeDownCast(IntPtr obj);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkCaptionActor2D_SafeDownCast(IntPtr obj);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern unsafe sbyte* vtkCaptionActor2D_StringGetClassName(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkCaptionActor2D_NewInstance(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkCaptionActor2D_New();
   
    }
}
