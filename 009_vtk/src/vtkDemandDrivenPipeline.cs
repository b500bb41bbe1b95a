/*
 * Wraps a native demand-driven pipeline executive. Instance members downcast m_instance, throw
 * ApplicationException on a zero result and forward to NativeMethods. The static members need no
 * instance: the key accessors each wrap a native key pointer in a new vtkInformationRequestKey or
 * vtkInformationIntegerKey. NewDataObject copies a type name into unmanaged memory, calls the
 * native factory, frees the memory and then wraps the result. Construction and disposal follow the
 * same try/finally pattern as the other wrappers, with an empty Cleanup step run before base
 * disposal.
 */
using System;
using System.Runtime.InteropServices;
using vtk;

namespace vtk {
   /// <summary>
   /// Derives from vtkExecutive and declares no managed fields, so instance calls read all state
   /// from the native object.
   /// </summary>
   public class vtkDemandDrivenPipeline : vtkExecutive {
      /// <summary>
      /// Checks the downcast first, then copies the native ANSI class name into a new managed
      /// string.
      /// </summary>
      public new string GetClassName()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkDemandDrivenPipeline_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal return value native > managed
            return Marshal.PtrToStringAnsi(NativeMethods.vtkObjectBase_GetClassName(tmp0));
         }
      }
      /// <summary>
      /// Wraps the pointer returned by the native NewInstance with bConst false, creating a new
      /// managed wrapper each call.
      /// </summary>
      public new vtkDemandDrivenPipeline NewInstance()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkDemandDrivenPipeline_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            IntPtr retVal__tmpout = NativeMethods.vtkDemandDrivenPipeline_NewInstance(tmp0);
            // Marshal return value native > managed
            return new vtkDemandDrivenPipeline(retVal__tmpout, false);
         }
      }
      /// <summary>
      /// Downcasts to the generic object type first and checks it for zero, then casts to this
      /// class; a null o throws NullReferenceException from GetNativePointer.
      /// </summary>
      public static new vtkDemandDrivenPipeline SafeDownCast(vtkObject o)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkObject_SafeDownCast(o.GetNativePointer());
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            IntPtr retVal__tmpout = NativeMethods.vtkDemandDrivenPipeline_SafeDownCast(tmp0);
            // Marshal return value native > managed
            return new vtkDemandDrivenPipeline(retVal__tmpout, false);
         }
      }
      /// <summary>
      /// Static and without any downcast; each call wraps the native pointer in a new managed key
      /// object, so two calls give two distinct wrappers even when the pointers are equal.
      /// </summary>
      public static vtkInformationRequestKey REQUEST_DATA_OBJECT()
      {
         unsafe {
            // Marshal return value native > managed
            return new vtkInformationRequestKey(NativeMethods.vtkDemandDrivenPipeline_REQUEST_DATA_OBJECT(), false);
         }
      }
      public static vtkInformationRequestKey REQUEST_INFORMATION()
      {
         unsafe {
            // Marshal return value native > managed
            return new vtkInformationRequestKey(NativeMethods.vtkDemandDrivenPipeline_REQUEST_INFORMATION(), false);
         }
      }
      public static vtkInformationRequestKey REQUEST_DATA()
      {
         unsafe {
            // Marshal return value native > managed
            return new vtkInformationRequestKey(NativeMethods.vtkDemandDrivenPipeline_REQUEST_DATA(), false);
         }
      }
      public static vtkInformationRequestKey REQUEST_DATA_NOT_GENERATED()
      {
         unsafe {
            // Marshal return value native > managed
            return new vtkInformationRequestKey(NativeMethods.vtkDemandDrivenPipeline_REQUEST_DATA_NOT_GENERATED(), false);
         }
      }
      /// <summary>
      /// Same pattern as the request-key accessors, but the pointer is wrapped as an integer key.
      /// </summary>
      public static vtkInformationIntegerKey RELEASE_DATA()
      {
         unsafe {
            // Marshal return value native > managed
            return new vtkInformationIntegerKey(NativeMethods.vtkDemandDrivenPipeline_RELEASE_DATA(), false);
         }
      }
      public static vtkInformationIntegerKey DATA_NOT_GENERATED()
      {
         unsafe {
            // Marshal return value native > managed
            return new vtkInformationIntegerKey(NativeMethods.vtkDemandDrivenPipeline_DATA_NOT_GENERATED(), false);
         }
      }
      /// <summary>
      /// Marshal.StringToHGlobalAnsi copies type into a new ANSI buffer, and that buffer is freed
      /// right after the native call. The native side therefore must not use the pointer once the
      /// call returns. A null type gives IntPtr.Zero, which FreeHGlobal accepts without error.
      /// </summary>
      public static vtkDataObject NewDataObject(string type)
      {
         unsafe {
            // Marshal argument managed > native
            IntPtr type__tmpin = Marshal.StringToHGlobalAnsi(type);
            // Wrappee method call
            IntPtr retVal__tmpout = NativeMethods.vtkDemandDrivenPipeline_NewDataObject(type__tmpin);
            // Freeing before the return means a successful call leaves no unmanaged copy of the
            // type name behind.
            Marshal.FreeHGlobal(type__tmpin);
            // Marshal return value native > managed
            return new vtkDataObject(retVal__tmpout, false);
         }
      }
      /// <summary>
      /// Returns an integer key, unlike the request-key accessors above it.
      /// </summary>
      public static vtkInformationIntegerKey REQUEST_REGENERATE_INFORMATION()
      {
         unsafe {
            // Marshal return value native > managed
            return new vtkInformationIntegerKey(NativeMethods.vtkDemandDrivenPipeline_REQUEST_REGENERATE_INFORMATION(), false);
         }
      }
      /// <summary>
      /// Creates the native object after base(false); if creation or SetNativePointer throws, the
      /// finally block disposes the partly built wrapper and the exception propagates.
      /// </summary>
      public vtkDemandDrivenPipeline() : base(false)
      {
         bool success = false;
         try
         {
            IntPtr tmp5;
            // Wrappee method call
            tmp5 = NativeMethods.vtkDemandDrivenPipeline_New();
            SetNativePointer(tmp5);
            success = true;
         }
         finally
         {
            if (!success)
              base.Dispose(true);
         }
      }
      public vtkDemandDrivenPipeline([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      /// <summary>
      /// Wraps an existing pointer without creating a native object; used by NewInstance and
      /// SafeDownCast.
      /// </summary>
      public vtkDemandDrivenPipeline(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }
      /// <summary>
      /// Empty; Dispose(true) calls it inside try, so anything added here runs before
      /// base.Dispose(true), and base disposal still runs if it throws.
      /// </summary>
      private void Cleanup()
      {
      }
      /// <summary>
      /// The true branch runs Cleanup, then base.Dispose(true) from finally; the false branch skips
      /// Cleanup and calls only base.Dispose(false).
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool notused)
      {
         if (notused)
         {
            try
            {
               Cleanup();
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
           base.Dispose(false);
      }
   }
}
