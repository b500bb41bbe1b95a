/*
 * Wraps a native event object from the vtkWidgetsCs library as a vtkObject subclass, sending each
 * call to a P/Invoke entry point that takes the raw native pointer. Each instance method converts
 * m_instance to a void pointer and throws ApplicationException when it is zero, so native code
 * never gets a null receiver from these methods. GetModifier is static and works on an interactor
 * instead. Native objects handed back are wrapped in new managed wrappers built with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
   public class vtkEvent: global::vtk.vtkObject
   {
#region Methods

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkEvent_GetClassName_26")]
      unsafe static extern sbyte *vtkEvent_GetClassName_26(void* This);
      /// <summary>
      /// Marshal.PtrToStringAnsi copies the native characters into a new managed string, so the
      /// result outlives the native buffer; a null native pointer yields a null string.
      /// </summary>
      public unsafe string GetClassName()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         sbyte *tmp_str =  vtkEvent_GetClassName_26(native_This);
         global::System.IntPtr tmp_intptr = new IntPtr((void *)tmp_str);
         global::System.String retString = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp_intptr);
         return retString;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkEvent_NewInstance_26")]
      unsafe static extern void* vtkEvent_NewInstance_26(void* This);
      public unsafe new global::vtk.vtkEvent NewInstance()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkEvent_NewInstance_26(native_This);
         global::System.IntPtr __result0;
         // A null native result is kept as IntPtr.Zero and still wrapped, so NewInstance returns a
         // non-null vtkEvent whose native pointer may be zero rather than a C# null.
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkEvent __retobj = new global::vtk.vtkEvent(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkEvent_SafeDownCast_26")]
      unsafe static extern void* vtkEvent_SafeDownCast_26(void* o);
      public static unsafe new global::vtk.vtkEvent SafeDownCast(global::vtk.vtkObject o)
      {
         // o must be non-null because GetNativePointer is called on it directly; a zero pointer
         // throws before the native cast runs.
         void *native_o = ((global::System.IntPtr) o.GetNativePointer()).ToPointer();
         if (native_o == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkEvent_SafeDownCast_26(native_o);
         global::System.IntPtr __result0;
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkEvent __retobj = new global::vtk.vtkEvent(__result0, false);
         return __retobj;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkEvent_GetModifier_101")]
      unsafe static extern int vtkEvent_GetModifier_101(void* arg0);
      /// <summary>
      /// The interactor's native pointer is checked for zero, then the native int is returned
      /// unchanged.
      /// </summary>
      public static unsafe int GetModifier(global::vtk.vtkRenderWindowInteractor arg0)
      {
         void *native_arg0 = ((global::System.IntPtr) arg0.GetNativePointer()).ToPointer();
         if (native_arg0 == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         int __ret =  vtkEvent_GetModifier_101(native_arg0);
         return __ret;
      }

#endregion
#region Constructors

      [DllImportAttribute("vtkWidgetsCs", EntryPoint="vtkEvent_Create_26")]
      unsafe static extern void* vtkEvent_Create_26();
      public unsafe vtkEvent() : base(false)
      {
         bool success = false;
         // If creation or SetNativePointer throws, success stays false and the finally block calls
         // Dispose(true) before the exception propagates; on success the finally does nothing.
         try
         {
            global::System.IntPtr native = new IntPtr(vtkEvent_Create_26());
            this.SetNativePointer(native);
            success = true;
         }
         finally
         {
            if (!success)
               this.Dispose(true);
         }
      } 
      public vtkEvent([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      
      public vtkEvent(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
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
         // No cleanup of its own: disposing=true reaches base.Dispose(true) through the finally
         // block, and disposing=false goes straight to base.Dispose(false).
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
