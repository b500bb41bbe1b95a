/*
 * Wraps a native focal-plane point placer from vtkWidgetsCs as a vtkPointPlacer subclass, exposing
 * only class-name lookup, instance creation and casting. Each method reads the native pointer,
 * rejects zero with ApplicationException and passes it to the matching exported function. Pointers
 * coming back are wrapped in newly constructed managed objects with bConst false, so every call
 * yields a distinct wrapper even for the same native object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
   public class vtkFocalPlanePointPlacer: global::vtk.vtkPointPlacer
   {
#region Methods

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkFocalPlanePointPlacer_GetClassName_106")]
      unsafe static extern sbyte *vtkFocalPlanePointPlacer_GetClassName_106(void* This);
      public unsafe string GetClassName()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         sbyte *tmp_str =  vtkFocalPlanePointPlacer_GetClassName_106(native_This);
         global::System.IntPtr tmp_intptr = new IntPtr((void *)tmp_str);
         // The returned text is copied into managed memory by Marshal.PtrToStringAnsi, and a null
         // native result becomes a null string rather than an exception.
         global::System.String retString = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp_intptr);
         return retString;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkFocalPlanePointPlacer_NewInstance_106")]
      unsafe static extern void* vtkFocalPlanePointPlacer_NewInstance_106(void* This);
      public unsafe new global::vtk.vtkFocalPlanePointPlacer NewInstance()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkFocalPlanePointPlacer_NewInstance_106(native_This);
         global::System.IntPtr __result0;
         // Null is mapped to IntPtr.Zero and wrapped anyway, so the caller never receives a C#
         // null from this method.
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkFocalPlanePointPlacer __retobj = new global::vtk.vtkFocalPlanePointPlacer(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkFocalPlanePointPlacer_SafeDownCast_106")]
      unsafe static extern void* vtkFocalPlanePointPlacer_SafeDownCast_106(void* o);
      /// <summary>
      /// When the native cast yields null, the method returns a wrapper over IntPtr.Zero, not null;
      /// a null o throws NullReferenceException at GetNativePointer.
      /// </summary>
      public static unsafe new global::vtk.vtkFocalPlanePointPlacer SafeDownCast(global::vtk.vtkObject o)
      {
         void *native_o = ((global::System.IntPtr) o.GetNativePointer()).ToPointer();
         if (native_o == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkFocalPlanePointPlacer_SafeDownCast_106(native_o);
         global::System.IntPtr __result0;
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkFocalPlanePointPlacer __retobj = new global::vtk.vtkFocalPlanePointPlacer(__result0, false);
         return __retobj;
      }

#endregion
#region Constructors

      [DllImportAttribute("vtkWidgetsCs", EntryPoint="vtkFocalPlanePointPlacer_Create_106")]
      unsafe static extern void* vtkFocalPlanePointPlacer_Create_106();
      public unsafe vtkFocalPlanePointPlacer() : base(false)
      {
         bool success = false;
         // Creation and attachment run inside try so that a throw from either leaves success false
         // and triggers Dispose(true) in the finally block.
         try
         {
            global::System.IntPtr native = new IntPtr(vtkFocalPlanePointPlacer_Create_106());
            this.SetNativePointer(native);
            success = true;
         }
         finally
         {
            if (!success)
               this.Dispose(true);
         }
      } 
      public vtkFocalPlanePointPlacer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      
      /// <summary>
      /// Adopts an existing native pointer without creating a new native object; bConst is
      /// forwarded to the base constructor as given.
      /// </summary>
      public vtkFocalPlanePointPlacer(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }
#endregion
#region Callbacks

      private void InternalSetLeaveCell()
      {
      }
#endregion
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
