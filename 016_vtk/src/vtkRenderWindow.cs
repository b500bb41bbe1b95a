/*
 * Wraps a native render window so managed callers can manage renderers, choose a stereo mode, read
 * depth values and attach an interactor, each through a single native call. Every instance method
 * turns m_instance back into a native render window pointer through Module1 and throws
 * ApplicationException on zero. Methods that take a renderer or interactor cast that argument
 * first. Strings are copied out with Marshal.PtrToStringAnsi, and returned native objects are
 * wrapped in new managed objects. GetRenderLibrary and SafeDownCast are static and need no
 * instance, and vtkFrameBufferObject takes instances of this class as its context and for its
 * support test.
 */
namespace vtk
{
   using System;
   using System.Runtime.InteropServices;
   
   public class vtkRenderWindow : vtkWindow
   {
      /// <summary>Return the class name as a string.</summary>
      public unsafe string GetClassName()
      {
         // The stored pointer is cast again here on each call; a pointer that is not a render
         // window throws before the class name is read.
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         sbyte* __ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)__inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         // The native characters are copied into a new managed string, and a zero pointer gives
         // null.
         return (string)System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
      }
      public unsafe vtkRenderWindow NewInstance()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The native side creates the new object, and a fresh wrapper with bConst false is built
         // around it.
         global::vtkRenderWindow* __ret = Module1.vtkRenderWindow_NewInstance(__inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkRenderWindow(__result0, false);
      }
      public static unsafe vtkRenderWindow SafeDownCast(vtkObject o)
      {
         // A null o is still null after the cast, so GetNativePointer throws
         // NullReferenceException before any native call.
         global::vtkObject* arg0_ = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The pointer from this second cast is wrapped as it comes back, with no test for zero at
         // this step.
         global::vtkRenderWindow* __ret = global::Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*) arg0_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkRenderWindow(__result0, false);
      }
      /// <summary>
      /// Remove a renderer from the collection.</summary>
      public unsafe void RemoveRenderer(vtkRenderer arg0)
      {
         // The renderer is cast before this window, so a null renderer gives
         // NullReferenceException and a non-renderer gives ApplicationException before the window
         // pointer is checked.
         global::vtkRenderer* arg0_ = Module1.vtkRenderer_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_RemoveRenderer((global::vtkRenderWindow*) __inref_, (global::vtkRenderer*) arg0_);
      }
      public unsafe int HasRenderer(vtkRenderer arg0)
      {
         global::vtkRenderer* arg0_ = Module1.vtkRenderer_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The native result is returned as an int, with no conversion to bool.
         int __ret = Module1.vtkRenderWindow_HasRenderer((global::vtkRenderWindow*) __inref_, (global::vtkRenderer*) arg0_);
         return __ret;
      }
      public static unsafe string GetRenderLibrary()
      {
         // No instance and no cast are involved, so the downcast exception cannot occur here; a
         // zero native pointer becomes a null string.
         sbyte* __ret = global::Module1.vtkRenderWindow_GetRenderLibrary();
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return (string)System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
      }
      public unsafe vtkRendererCollection GetRenderers()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // A new managed collection wrapper is built on each call, even when the native pointer is
         // the same.
         global::vtkRendererCollection* __ret = Module1.vtkRenderWindow_GetRenderers((global::vtkRenderWindow*) __inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkRendererCollection(__result0, false);
      }
      /// <summary>Turn on/off stereo rendering.</summary>
      public unsafe void SetStereoRender(int stereo)
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The int is forwarded unchanged; the wrapper does no range check.
         Module1.vtkRenderWindow_SetStereoRender((global::vtkRenderWindow*) __inref_, stereo);
      }
      /// <summary>
      /// Each stereo type setter is a separate native call without arguments, and
      /// GetStereoTypeAsString reads the current choice back as text.
      /// </summary>
      public unsafe void SetStereoTypeToCrystalEyes()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToCrystalEyes((global::vtkRenderWindow*) __inref_);
      }
      public unsafe void SetStereoTypeToRedBlue()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToRedBlue((global::vtkRenderWindow*) __inref_);
      }
      public unsafe void SetStereoTypeToInterlaced()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToInterlaced((global::vtkRenderWindow*) __inref_);
      }
      public unsafe void SetStereoTypeToLeft()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToLeft((global::vtkRenderWindow*) __inref_);
      }
      public unsafe void SetStereoTypeToRight()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToRight((global::vtkRenderWindow*) __inref_);
      }
      public unsafe void SetStereoTypeToDresden()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToDresden((global::vtkRenderWindow*) __inref_);
      }
      public unsafe void SetStereoTypeToAnaglyph()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToAnaglyph((global::vtkRenderWindow*) __inref_);
      }
      public unsafe void SetStereoTypeToCheckerboard()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetStereoTypeToCheckerboard((global::vtkRenderWindow*) __inref_);
      }
      /// <summary>Return the type of stereo rendering as a string.</summary>
      public unsafe string GetStereoTypeAsString()
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The native text is copied into a managed string, so the result stays valid after the
         // native buffer changes.
         sbyte* __ret = Module1.vtkRenderWindow_GetStereoTypeAsString((global::vtkRenderWindow*) __inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return (string)System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
      }
      /// <summary>Returns the Z value of the point in the display (x,y).</summary>
      public unsafe float GetZbufferDataAtPoint(int x, int y)
      {
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // Coordinates are forwarded unchanged and the native float is returned as is; for
         // example, GetZbufferDataAtPoint(10, 20) passes x = 10 and y = 20.
         float __ret = Module1.vtkRenderWindow_GetZbufferDataAtPoint((global::vtkRenderWindow*) __inref_, x, y);
         return __ret;
      }
      /// <summary>Set the interactor.</summary>
      public unsafe void SetInteractor(vtkRenderWindowInteractor arg0)
      {
         // The interactor is cast before this window, so a null interactor throws
         // NullReferenceException before the window pointer is checked.
         global::vtkRenderWindowInteractor* arg0_ = Module1.vtkRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)arg0).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkRenderWindow* __inref_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkRenderWindow_SetInteractor((global::vtkRenderWindow*) __inref_, (global::vtkRenderWindowInteractor*) arg0_);
      }
      /// <summary>Construct an instance of vtkRenderWindow.</summary>
      public unsafe vtkRenderWindow()
         : base(false)
      {
         // If Create or SetNativePointer throws, the flag stays false, the finally block disposes
         // the partial wrapper, and the exception propagates.
         bool allSuccessful = false;
         try {
            IntPtr ptr0 = new System.IntPtr((void*) Module1.vtkRenderWindow_Create());
            this.SetNativePointer(ptr0);
            allSuccessful = true;
         }
         finally { if (!allSuccessful) this.Dispose(true); }
      }
      public vtkRenderWindow([In()] [MarshalAs(UnmanagedType.U1)]
 bool donothing)
         : base(donothing)
      {
      }
      public vtkRenderWindow(System.IntPtr native, [In()] [MarshalAs(UnmanagedType.U1)]
 bool bConst)
         : base(native, bConst)
      {
      }
      private void __MarshalFree()
      {
         {
         }
      }
      /// <summary>
      /// Both branches forward the same flag to the base class; the disposing branch first calls
      /// __MarshalFree, whose body is empty.
      /// </summary>
      protected override void Dispose([In()] [MarshalAs(UnmanagedType.U1)]
 bool disposing)
      {
         if (disposing) {
            { this.__MarshalFree(); }
            base.Dispose(true);
         }
         else {
            base.Dispose(false);
         }
      }
   }
}
