/*
 * Wraps a native vtkWidgetsCs object that is given image plane widgets by integer index and that
 * can return a transform. SetPlane and GetPlane pass an index plus, for SetPlane, a widget
 * pointer; HandlePlaneEvent passes a widget pointer alone; ResetPlanes and GetTransform take only
 * the object's own pointer. Every call checks the native pointers it uses for zero and throws
 * ApplicationException, and returned native objects are wrapped in new managed instances built
 * with bConst false. Indices go through with no range check in this wrapper.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
   public class vtkImageOrthoPlanes: global::vtk.vtkObject
   {
#region Methods

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_GetClassName_42")]
      unsafe static extern sbyte *vtkImageOrthoPlanes_GetClassName_42(void* This);
      /// <summary>
      /// Marshal.PtrToStringAnsi returns null for a null native pointer and otherwise copies the
      /// ANSI text, so the string stays valid if the native buffer later changes.
      /// </summary>
      public unsafe string GetClassName()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         sbyte *tmp_str =  vtkImageOrthoPlanes_GetClassName_42(native_This);
         global::System.IntPtr tmp_intptr = new IntPtr((void *)tmp_str);
         global::System.String retString = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp_intptr);
         return retString;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_NewInstance_42")]
      unsafe static extern void* vtkImageOrthoPlanes_NewInstance_42(void* This);
      public unsafe new global::vtk.vtkImageOrthoPlanes NewInstance()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkImageOrthoPlanes_NewInstance_42(native_This);
         global::System.IntPtr __result0;
         // Null becomes IntPtr.Zero and is still wrapped, so NewInstance never returns a C# null.
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkImageOrthoPlanes __retobj = new global::vtk.vtkImageOrthoPlanes(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_SafeDownCast_42")]
      unsafe static extern void* vtkImageOrthoPlanes_SafeDownCast_42(void* o);
      public static unsafe new global::vtk.vtkImageOrthoPlanes SafeDownCast(global::vtk.vtkObject o)
      {
         // A null o throws NullReferenceException here, before the zero check; a non-null o with a
         // zero pointer throws ApplicationException.
         void *native_o = ((global::System.IntPtr) o.GetNativePointer()).ToPointer();
         if (native_o == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkImageOrthoPlanes_SafeDownCast_42(native_o);
         global::System.IntPtr __result0;
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkImageOrthoPlanes __retobj = new global::vtk.vtkImageOrthoPlanes(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_SetPlane_42")]
      unsafe static extern void vtkImageOrthoPlanes_SetPlane_42(void* This, int i, void* imagePlaneWidget);
      /// <summary>
      /// The widget's pointer is checked before this object's pointer, so a bad widget fails first;
      /// i is sent as given, for example SetPlane(5, w) reaches native code with 5 unchanged.
      /// </summary>
      public unsafe void SetPlane(int i, global::vtk.vtkImagePlaneWidget imagePlaneWidget)
      {
         void *native_imagePlaneWidget = ((global::System.IntPtr) imagePlaneWidget.GetNativePointer()).ToPointer();
         if (native_imagePlaneWidget == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         // Argument order follows the import: this object, then the index, then the widget.
         vtkImageOrthoPlanes_SetPlane_42(native_This, i, native_imagePlaneWidget);
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_GetPlane_42")]
      unsafe static extern void* vtkImageOrthoPlanes_GetPlane_42(void* This, int i);
      /// <summary>
      /// Each call builds a new vtkImagePlaneWidget wrapper, so two GetPlane(0) calls return
      /// distinct C# objects even when native code returns the same pointer.
      /// </summary>
      public unsafe global::vtk.vtkImagePlaneWidget GetPlane(int i)
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkImageOrthoPlanes_GetPlane_42(native_This, i);
         global::System.IntPtr __result0;
         // If native code returns null for i, the method returns a wrapper over IntPtr.Zero rather
         // than null.
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkImagePlaneWidget __retobj = new global::vtk.vtkImagePlaneWidget(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_ResetPlanes_42")]
      unsafe static extern void vtkImageOrthoPlanes_ResetPlanes_42(void* This);
      /// <summary>
      /// Only this object's pointer is checked and passed; nothing is changed on the managed side.
      /// </summary>
      public unsafe void ResetPlanes()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         vtkImageOrthoPlanes_ResetPlanes_42(native_This);
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_GetTransform_42")]
      unsafe static extern void* vtkImageOrthoPlanes_GetTransform_42(void* This);
      /// <summary>
      /// The transform pointer is wrapped in a new vtkTransform with bConst false on every call,
      /// and a null result still produces a wrapper, over IntPtr.Zero.
      /// </summary>
      public unsafe global::vtk.vtkTransform GetTransform()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkImageOrthoPlanes_GetTransform_42(native_This);
         global::System.IntPtr __result0;
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkTransform __retobj = new global::vtk.vtkTransform(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkImageOrthoPlanes_HandlePlaneEvent_42")]
      unsafe static extern void vtkImageOrthoPlanes_HandlePlaneEvent_42(void* This, void* imagePlaneWidget);
      /// <summary>
      /// Both pointers must be non-zero; the widget is checked first but passed second, after this
      /// object's pointer.
      /// </summary>
      public unsafe void HandlePlaneEvent(global::vtk.vtkImagePlaneWidget imagePlaneWidget)
      {
         void *native_imagePlaneWidget = ((global::System.IntPtr) imagePlaneWidget.GetNativePointer()).ToPointer();
         if (native_imagePlaneWidget == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         vtkImageOrthoPlanes_HandlePlaneEvent_42(native_This, native_imagePlaneWidget);
      }

#endregion
#region Constructors

      [DllImportAttribute("vtkWidgetsCs", EntryPoint="vtkImageOrthoPlanes_Create_42")]
      unsafe static extern void* vtkImageOrthoPlanes_Create_42();
      public unsafe vtkImageOrthoPlanes() : base(false)
      {
         bool success = false;
         // A throw from the create call or SetNativePointer leaves success false, so the finally
         // block calls Dispose(true) before the exception propagates.
         try
         {
            global::System.IntPtr native = new IntPtr(vtkImageOrthoPlanes_Create_42());
            this.SetNativePointer(native);
            success = true;
         }
         finally
         {
            if (!success)
               this.Dispose(true);
         }
      } 
      public vtkImageOrthoPlanes([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      
      /// <summary>
      /// Wraps an existing native pointer without calling the create entry point; bConst is handed
      /// to the base constructor unchanged.
      /// </summary>
      public vtkImageOrthoPlanes(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }
#endregion
#region Callbacks

      private void InternalSetLeaveCell()
      {
      }
#endregion
      /// <summary>
      /// No cleanup beyond the base: true is forwarded from a finally block, false straight
      /// through.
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
