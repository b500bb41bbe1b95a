/*
 * Exposes a native frame buffer object to managed code through thin forwarding methods. Each
 * instance method turns m_instance back into a native frame buffer pointer through Module1 and
 * throws ApplicationException if that yields zero. Methods that take a wrapper argument cast that
 * argument first, so a bad argument is reported before the instance itself is checked. Sizes,
 * indices and flags reach the native call unchanged, and returned native pointers come back as new
 * wrappers built with the (pointer, false) constructor. The wrapper keeps no fields of its own, so
 * the context, buffers and binding set through one method and read or used by another all live in
 * the native object.
 */
namespace vtk
{
   using System;
   using System.Runtime.InteropServices;
   
   public class vtkFrameBufferObject : vtkObject
   {
      public unsafe string GetClassName()
      {
         // The class name is read from the native object through its vtkObjectBase pointer, so it
         // reflects the native object and not the managed type.
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         sbyte* __ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)__inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         // The native characters are copied into a new managed string; a zero pointer would give
         // null.
         return (string)System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
      }
      public unsafe vtkFrameBufferObject NewInstance()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The native object supplies the new instance, and a fresh managed wrapper is built
         // around it, separate from this one.
         global::vtkFrameBufferObject* __ret = Module1.vtkFrameBufferObject_NewInstance(__inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkFrameBufferObject(__result0, false);
      }
      public static unsafe vtkFrameBufferObject SafeDownCast(vtkObject o)
      {
         // A null o is still null after the cast to vtkObjectBase, so GetNativePointer throws
         // NullReferenceException before Module1 is reached.
         global::vtkObject* arg0_ = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The pointer returned by this second cast is wrapped as it comes back, with no test for
         // zero at this step.
         global::vtkFrameBufferObject* __ret = global::Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*) arg0_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkFrameBufferObject(__result0, false);
      }
      public unsafe void SetContext(vtkRenderWindow context)
      {
         // The context is cast before this object: a null context gives NullReferenceException,
         // and a non-window object gives ApplicationException, both before the frame buffer
         // pointer is touched.
         global::vtkRenderWindow* arg0_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)context).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkFrameBufferObject_SetContext((global::vtkFrameBufferObject*) __inref_, (global::vtkRenderWindow*) arg0_);
      }
      /// <summary>
      /// Get the currently set context.</summary>
      public unsafe vtkRenderWindow GetContext()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // A new wrapper is built on each call, so two calls give two distinct managed objects
         // even when the native pointer is the same.
         global::vtkRenderWindow* __ret = Module1.vtkFrameBufferObject_GetContext((global::vtkFrameBufferObject*) __inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkRenderWindow(__result0, false);
      }
      /// <summary>
      /// The U1 attribute marshals the result as a single byte. Width, height and the flag pass
      /// through unchanged; for example, Start(512, 256, false) hands exactly 512, 256 and false to
      /// the native call and returns its result as is.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)]
      public unsafe bool Start(int width, int height, [In()] [MarshalAs(UnmanagedType.U1)]
 bool shaderSupportsTextureInt)
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         bool __ret = Module1.vtkFrameBufferObject_Start((global::vtkFrameBufferObject*) __inref_, width, height, shaderSupportsTextureInt);
         return (bool) __ret;
      }
      /// <summary>
      /// Argument and result handling match Start, including the one-byte bool marshalling of both
      /// the flag and the result.
      /// </summary>
      [return: MarshalAs(UnmanagedType.U1)]
      public unsafe bool StartNonOrtho(int width, int height, [In()] [MarshalAs(UnmanagedType.U1)]
 bool shaderSupportsTextureInt)
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         bool __ret = Module1.vtkFrameBufferObject_StartNonOrtho((global::vtkFrameBufferObject*) __inref_, width, height, shaderSupportsTextureInt);
         return (bool) __ret;
      }
      /// <summary>Render a 2D quad.</summary>
      public unsafe void RenderQuad(int minX, int maxX, int minY, int maxY)
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The bounds go out in the order minX, maxX, minY, maxY, not as x/y pairs; for example, a
         // quad from (0,0) to (99,49) is RenderQuad(0, 99, 0, 49).
         Module1.vtkFrameBufferObject_RenderQuad((global::vtkFrameBufferObject*) __inref_, minX, maxX, minY, maxY);
      }
      /// <summary>Bind the created FBO so that it can be used.</summary>
      public unsafe void Bind()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The wrapper tracks no binding state, so nothing here checks for a bound context or a
         // matching UnBind.
         Module1.vtkFrameBufferObject_Bind((global::vtkFrameBufferObject*) __inref_);
      }
      /// <summary>
      /// Finish with the object, restore state.</summary>
      public unsafe void UnBind()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // As with Bind, no check is made here that Bind was called earlier; the call goes
         // straight to native code.
         Module1.vtkFrameBufferObject_UnBind((global::vtkFrameBufferObject*) __inref_);
      }
      public unsafe void SetActiveBuffer(uint index)
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The uint type keeps negative indices out at the managed boundary; no other range check
         // is made in this method.
         Module1.vtkFrameBufferObject_SetActiveBuffer((global::vtkFrameBufferObject*) __inref_, index);
      }
      /// <summary>
      /// Set the color texture to render into.</summary>
      public unsafe void SetColorBuffer(uint index, vtkTextureObject texture, uint zslice)
      {
         // The texture is cast before this object, so a null or wrong-type texture fails first.
         // Index and zslice are forwarded unchanged; SetColorBuffer(1, tex, 0), for example,
         // passes 1 and 0 as given.
         global::vtkTextureObject* arg1_ = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)texture).GetNativePointer().ToPointer());
         if ((IntPtr)arg1_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkFrameBufferObject_SetColorBuffer((global::vtkFrameBufferObject*) __inref_, index, (global::vtkTextureObject*) arg1_, zslice);
      }
      public unsafe vtkTextureObject GetColorBuffer(uint index)
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // There is no zero test, so this method always returns a new wrapper and never null,
         // whatever pointer the native call gives for the index.
         global::vtkTextureObject* __ret = Module1.vtkFrameBufferObject_GetColorBuffer((global::vtkFrameBufferObject*) __inref_, index);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkTextureObject(__result0, false);
      }
      public unsafe void RemoveColorBuffer(uint index)
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The index is forwarded unchanged, with no range check in the wrapper.
         Module1.vtkFrameBufferObject_RemoveColorBuffer((global::vtkFrameBufferObject*) __inref_, index);
      }
      public unsafe void RemoveAllColorBuffers()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // Takes no index and does one native call on this object.
         Module1.vtkFrameBufferObject_RemoveAllColorBuffers((global::vtkFrameBufferObject*) __inref_);
      }
      public unsafe void SetDepthBuffer(vtkTextureObject depthTexture)
      {
         // The depth texture is validated the same way as the color texture in SetColorBuffer,
         // before this object is cast.
         global::vtkTextureObject* arg0_ = Module1.vtkTextureObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)depthTexture).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkFrameBufferObject_SetDepthBuffer((global::vtkFrameBufferObject*) __inref_, (global::vtkTextureObject*) arg0_);
      }
      /// <summary>
      /// Remove the depth buffer.</summary>
      public unsafe void RemoveDepthBuffer()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         Module1.vtkFrameBufferObject_RemoveDepthBuffer((global::vtkFrameBufferObject*) __inref_);
      }
      /// <summary>
      /// Set the number of render targets.</summary>
      public unsafe void SetNumberOfRenderTargets(uint arg0)
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The count in arg0 is forwarded unchanged as a uint.
         Module1.vtkFrameBufferObject_SetNumberOfRenderTargets((global::vtkFrameBufferObject*) __inref_, arg0);
      }
      /// <summary>
      /// OpenGL related queries.</summary>
      public unsafe uint GetMaximumNumberOfActiveTargets()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // The value comes straight from native code on every call and is not cached.
         uint __ret = Module1.vtkFrameBufferObject_GetMaximumNumberOfActiveTargets((global::vtkFrameBufferObject*) __inref_);
         return __ret;
      }
      /// <summary>
      /// OpenGL related queries.</summary>
      public unsafe uint GetMaximumNumberOfRenderTargets()
      {
         global::vtkFrameBufferObject* __inref_ = Module1.vtkFrameBufferObject_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         // Like GetMaximumNumberOfActiveTargets, this queries native code on each call and returns
         // the uint unchanged.
         uint __ret = Module1.vtkFrameBufferObject_GetMaximumNumberOfRenderTargets((global::vtkFrameBufferObject*) __inref_);
         return __ret;
      }
      /// <summary>
      /// Is FBO supported on this machine.</summary>
      [return: MarshalAs(UnmanagedType.U1)]
      public static unsafe bool IsSupported(vtkRenderWindow renWin)
      {
         // This static member needs a render window instead of an instance; a null renWin throws
         // NullReferenceException, and a non-window object throws ApplicationException.
         global::vtkRenderWindow* arg0_ = Module1.vtkRenderWindow_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)renWin).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         bool __ret = Module1.vtkFrameBufferObject_IsSupported((global::vtkRenderWindow*) arg0_);
         // The native one-byte result is returned as is.
         return (bool) __ret;
      }
      public unsafe vtkFrameBufferObject()
         : base(false)
      {
         // The flag stays false if native creation or SetNativePointer throws, so the finally
         // block disposes the partial wrapper and the exception is not swallowed.
         bool allSuccessful = false;
         try {
            IntPtr ptr0 = new System.IntPtr((void*) Module1.vtkFrameBufferObject_Create());
            this.SetNativePointer(ptr0);
            allSuccessful = true;
         }
         finally { if (!allSuccessful) this.Dispose(true); }
      }
      public vtkFrameBufferObject([In()] [MarshalAs(UnmanagedType.U1)]
 bool donothing)
         : base(donothing)
      {
      }
      public vtkFrameBufferObject(System.IntPtr native, [In()] [MarshalAs(UnmanagedType.U1)]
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
      /// the empty __MarshalFree.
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
