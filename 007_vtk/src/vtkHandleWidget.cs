/*
 * Wraps a native handle widget from vtkWidgetsCs as a vtkAbstractWidget subclass, adding a typed
 * SetRepresentation to the class-name, instance and cast helpers. Every method converts the stored
 * or argument native pointer to void*, throws ApplicationException on zero, and forwards to the
 * exported entry point. Objects returned by native code come back as fresh managed wrappers
 * created with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
   public class vtkHandleWidget: global::vtk.vtkAbstractWidget
   {
#region Methods

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkHandleWidget_GetClassName_7")]
      unsafe static extern sbyte *vtkHandleWidget_GetClassName_7(void* This);
      /// <summary>
      /// A null native pointer becomes a null string through Marshal.PtrToStringAnsi; otherwise the
      /// characters are copied into a new managed string.
      /// </summary>
      public unsafe string GetClassName()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         sbyte *tmp_str =  vtkHandleWidget_GetClassName_7(native_This);
         global::System.IntPtr tmp_intptr = new IntPtr((void *)tmp_str);
         global::System.String retString = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp_intptr);
         return retString;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkHandleWidget_NewInstance_7")]
      unsafe static extern void* vtkHandleWidget_NewInstance_7(void* This);
      /// <summary>
      /// Each call wraps the native result in a new vtkHandleWidget, and a null native result
      /// yields a wrapper over IntPtr.Zero rather than null.
      /// </summary>
      public unsafe new global::vtk.vtkHandleWidget NewInstance()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkHandleWidget_NewInstance_7(native_This);
         global::System.IntPtr __result0;
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkHandleWidget __retobj = new global::vtk.vtkHandleWidget(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkHandleWidget_SafeDownCast_7")]
      unsafe static extern void* vtkHandleWidget_SafeDownCast_7(void* o);
      public static unsafe new global::vtk.vtkHandleWidget SafeDownCast(global::vtk.vtkObject o)
      {
         // o is dereferenced before any check, so a null o throws NullReferenceException; only a
         // zero native pointer gets the ApplicationException.
         void *native_o = ((global::System.IntPtr) o.GetNativePointer()).ToPointer();
         if (native_o == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkHandleWidget_SafeDownCast_7(native_o);
         global::System.IntPtr __result0;
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkHandleWidget __retobj = new global::vtk.vtkHandleWidget(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkHandleWidget_SetRepresentation_7")]
      unsafe static extern void vtkHandleWidget_SetRepresentation_7(void* This, void* r);
      /// <summary>
      /// r is checked before this, so a representation with a zero native pointer throws before
      /// this wrapper's own pointer is read; both must be non-zero before the native setter runs,
      /// and no managed reference to r is kept here.
      /// </summary>
      public unsafe void SetRepresentation(global::vtk.vtkHandleRepresentation r)
      {
         void *native_r = ((global::System.IntPtr) r.GetNativePointer()).ToPointer();
         if (native_r == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         // Argument order matches the import: the widget pointer first, the representation second.
         vtkHandleWidget_SetRepresentation_7(native_This, native_r);
      }

#endregion
#region Constructors

      [DllImportAttribute("vtkWidgetsCs", EntryPoint="vtkHandleWidget_Create_7")]
      unsafe static extern void* vtkHandleWidget_Create_7();
      public unsafe vtkHandleWidget() : base(false)
      {
         bool success = false;
         try
         {
            // If the native create call or SetNativePointer throws, the finally block sees success
            // still false and disposes this half-built wrapper while the exception keeps
            // propagating.
            global::System.IntPtr native = new IntPtr(vtkHandleWidget_Create_7());
            this.SetNativePointer(native);
            success = true;
         }
         finally
         {
            if (!success)
               this.Dispose(true);
         }
      } 
      public vtkHandleWidget([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      
      public vtkHandleWidget(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
