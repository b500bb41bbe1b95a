/*
 * Wraps a native poly data source widget from vtkWidgetsCs as a vtk3DWidget subclass, offering
 * class-name lookup, new instances and construction. Unlike the other methods, Dispose runs
 * InternalSetLeaveCell before handing off to the base class. Each native call first rejects a zero
 * pointer with ApplicationException.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
   public class vtkPolyDataSourceWidget: global::vtk.vtk3DWidget
   {
#region Methods

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkPolyDataSourceWidget_GetClassName_140")]
      unsafe static extern sbyte *vtkPolyDataSourceWidget_GetClassName_140(void* This);
      /// <summary>
      /// A null native name pointer gives a null string through Marshal.PtrToStringAnsi.
      /// </summary>
      public unsafe string GetClassName()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         sbyte *tmp_str =  vtkPolyDataSourceWidget_GetClassName_140(native_This);
         global::System.IntPtr tmp_intptr = new IntPtr((void *)tmp_str);
         global::System.String retString = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp_intptr);
         return retString;
      }

      [DllImportAttribute("vtkWidgetsCs", EntryPoint = "vtkPolyDataSourceWidget_NewInstance_140")]
      unsafe static extern void* vtkPolyDataSourceWidget_NewInstance_140(void* This);
      public unsafe new global::vtk.vtkPolyDataSourceWidget NewInstance()
      {
         void *native_This = ((global::System.IntPtr) this.m_instance).ToPointer();
         if (native_This == (void *) System.IntPtr.Zero)
            throw new global::System.ApplicationException("Could not downcast pointer to native class.");
         void *__ret =  vtkPolyDataSourceWidget_NewInstance_140(native_This);
         global::System.IntPtr __result0;
         // A null native result is turned into IntPtr.Zero and wrapped anyway, so NewInstance
         // returns a non-null object.
         if ((void *)__ret == (void *) global::System.IntPtr.Zero)
           __result0 = global::System.IntPtr.Zero;
         else
           __result0 = (global::System.IntPtr) __ret;
         global::vtk.vtkPolyDataSourceWidget __retobj = new global::vtk.vtkPolyDataSourceWidget(__result0, false);
         return __retobj;
      }

#endregion
#region Constructors

      [DllImportAttribute("vtkWidgetsCs", EntryPoint="vtkPolyDataSourceWidget_Create_140")]
      unsafe static extern void* vtkPolyDataSourceWidget_Create_140();
      public unsafe vtkPolyDataSourceWidget() : base(false)
      {
         bool success = false;
         // If creation or SetNativePointer throws, success stays false and the finally block
         // disposes this object before the exception continues.
         try
         {
            global::System.IntPtr native = new IntPtr(vtkPolyDataSourceWidget_Create_140());
            this.SetNativePointer(native);
            success = true;
         }
         finally
         {
            if (!success)
               this.Dispose(true);
         }
      } 
      public vtkPolyDataSourceWidget([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      
      public vtkPolyDataSourceWidget(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }
#endregion
#region Callbacks

      /// <summary>
      /// Has an empty body, so the call from Dispose has no effect.
      /// </summary>
      private void InternalSetLeaveCell()
      {
      }
#endregion
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
         // Only the disposing=true path calls InternalSetLeaveCell; the false path skips it and
         // calls base.Dispose(false) directly.
         if (disposing)
         {
            try
            {
               // Runs inside try so that base.Dispose(true) in the finally block still executes if
               // this call throws.
               InternalSetLeaveCell();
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
