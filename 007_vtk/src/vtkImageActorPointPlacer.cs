/*
 * Wraps a native point placer that takes an image actor, from vtkWidgetsCs, as a vtkPointPlacer
 * subclass. SetImageActor hands an actor's native pointer to the placer, and the other methods
 * provide class name, new instances and casting. Every call checks its native pointers for zero
 * and throws ApplicationException before any native code runs, then passes them to the matching
 * exported function; returned objects are wrapped in new managed instances with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
   public class vtkImageActorPointPlacer: global::vtk.vtkPointPlacer
   {
#region Methods

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageActorPointPlacer_GetClassName_97")]
      unsafe static extern sbyte *vtkImageActorPointPlacer_GetClassName_97(void* This);
      public unsafe string GetClassName()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         sbyte *tmp_str =  vtkImageActorPointPlacer_GetClassName_97(native_This);
         global::System.IntPtr tmp_intptr = new IntPtr((void *)tmp_str);
         // A null char pointer from native gives a null string; a non-null one is copied up to its
         // terminating zero byte as ANSI text.
         global::System.String retString = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp_intptr);
         return retString;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageActorPointPlacer_NewInstance_97")]
      unsafe static extern void* vtkImageActorPointPlacer_NewInstance_97(void* This);
      public unsafe new global::vtk.vtkImageActorPointPlacer NewInstance()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkImageActorPointPlacer_NewInstance_97(native_This);
         global::System.IntPtr __result0;
         // When the native call returns null, __result0 is IntPtr.Zero and the wrapper is still
         // constructed, so this method does not return a C# null.
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkImageActorPointPlacer __retobj = new global::vtk.vtkImageActorPointPlacer(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageActorPointPlacer_SafeDownCast_97")]
      unsafe static extern void* vtkImageActorPointPlacer_SafeDownCast_97(void* o);
      public static unsafe new global::vtk.vtkImageActorPointPlacer SafeDownCast(global::vtk.vtkObject o)
      {
         // A null o fails with NullReferenceException at this line; a zero native pointer fails on
         // the next check instead.
         void *native_o = ((global::System.IntPtr) o.GetNativePointer()).ToPointer();
         if (native_o == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkImageActorPointPlacer_SafeDownCast_97(native_o);
         global::System.IntPtr __result0;
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkImageActorPointPlacer __retobj = new global::vtk.vtkImageActorPointPlacer(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageActorPointPlacer_SetImageActor_97")]
      unsafe static extern void vtkImageActorPointPlacer_SetImageActor_97(void* This, void* arg0);
      /// <summary>
      /// Both pointers are validated before the native setter is called, the actor first; the
      /// managed actor wrapper is not stored here, only its native pointer is passed on.
      /// </summary>
      public unsafe void SetImageActor(global::vtk.vtkImageActor arg0)
      {
         void *native_arg0 = ((global::System.IntPtr) arg0.GetNativePointer()).ToPointer();
         if (native_arg0 == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         // The placer's pointer goes first and the actor's second, matching the import
         // declaration.
         vtkImageActorPointPlacer_SetImageActor_97(native_This, native_arg0);
      }

#endregion
#region Constructors

      [DllImportAttribute("vtkWidgetsCs", EntryPoint="vtkImageActorPointPlacer_Create_97")]
      unsafe static extern void* vtkImageActorPointPlacer_Create_97();
      public unsafe vtkImageActorPointPlacer() : base(false)
      {
         bool success = false;
         // success becomes true only after SetNativePointer returns, so any throw before that
         // point makes the finally block dispose this object before the exception leaves the
         // constructor.
         try
         {
            global::System.IntPtr native = new IntPtr(vtkImageActorPointPlacer_Create_97());
            this.SetNativePointer(native);
            success = true;
         }
         finally
         {
            if (!success)
               this.Dispose(true);
         }
      } 
      public vtkImageActorPointPlacer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      
      public vtkImageActorPointPlacer(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }
#endregion
#region Callbacks

      private void InternalSetLeaveCell()
      {
      }
#endregion
      /// <summary>
      /// The disposing=true path calls base.Dispose(true) from a finally block after an empty try,
      /// so nothing here can stop the base cleanup; disposing=false goes straight to the base.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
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
            base.Dispose(false);
      }
   }
}
