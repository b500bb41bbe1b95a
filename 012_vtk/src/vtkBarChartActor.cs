/*
 * Wraps a native bar chart actor from vtkHybrid, so managed code can set each bar's colour and
 * label by index and read a label back. Each method re-casts m_instance with
 * vtkBarChartActor_SafeDownCast and throws ApplicationException on zero. Labels go out through a
 * temporary unmanaged ANSI buffer and come back as managed copies.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    public class vtkBarChartActor : vtkActor2D
    {
      private const string NativeLib = "vtkHybrid";

      /// <summary>
      /// Hides the base version with new and returns a managed copy of the native class name.
      /// </summary>
      public new unsafe string GetClassName() {
        IntPtr native = vtkBarChartActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* result = vtkBarChartActor_StringGetClassName(native);
        IntPtr intptr = new IntPtr((void*) result);

        return Marshal.PtrToStringAnsi(intptr);
      }

      public unsafe vtkBarChartActor NewInstance()
      {
        IntPtr native = vtkBarChartActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkBarChartActor_NewInstance(native);

        return new vtkBarChartActor(intptr, false);
      }
      /// <summary>
      /// Returns null when the object passes the generic cast but is not a bar chart actor. It
      /// throws when the generic cast yields zero.
      /// </summary>
      public new static unsafe vtkBarChartActor SafeDownCast(vtkObject o)
      {
        IntPtr native = vtkObject_SafeDownCast(o.GetNativePointer());
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkBarChartActor_SafeDownCast(native);
        if (intptr == IntPtr.Zero) {
          return null;
        }

        return new vtkBarChartActor(intptr, false);
      }

      /// <summary>
      /// i selects the bar and r, g, b give its colour. None of them is range-checked here; for
      /// example, i = -1 reaches the native code as -1.
      /// </summary>
      public unsafe void SetBarColor(int i, double r, double g, double b)
      {
        IntPtr native = vtkBarChartActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkBarChartActor_SetBarColor(native, i, r, g, b);
      }

      /// <summary>
      /// The label is copied to an unmanaged ANSI buffer that is freed right after the native call.
      /// The native side must keep its own copy if it retains the text.
      /// </summary>
      public unsafe void SetBarLabel(int i, string arg1)
      {
                    IntPtr arg1Ptr = Marshal.StringToHGlobalAnsi(arg1);

                    sbyte* arg1Native = (sbyte*) arg1Ptr.ToPointer();

        IntPtr native = vtkBarChartActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkBarChartActor_SetBarLabel(native, i, arg1Native);

                    // Frees the same block that StringToHGlobalAnsi returned, only after
                    // SetBarLabel has returned.
                    IntPtr arg1Intptr = new IntPtr((void*) arg1Native);
                    Marshal.FreeHGlobal(arg1Intptr);
      }

      /// <summary>
      /// Copies the native text for bar i into a managed string. If the native call returns a null
      /// pointer, PtrToStringAnsi gives null.
      /// </summary>
      public unsafe string GetBarLabel(int i)
      {
        IntPtr native = vtkBarChartActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* result = vtkBarChartActor_GetBarLabel(native, i);
        IntPtr intptr = new IntPtr((void*) result);

        return Marshal.PtrToStringAnsi(intptr);
      }
      /// <summary>
      /// Guarded creation: Dispose(true) runs if the native New call or SetNativePointer throws.
      /// </summary>
      public unsafe vtkBarChartActor() : base(false)
      {
        bool _ptrAllocated = false;
        try
        {
           IntPtr ret = vtkBarChartActor_New();
           SetNativePointer(ret);
           _ptrAllocated = true;
        }
        finally
        {
           if (!_ptrAllocated)
             Dispose(true);
        }

      }
      public vtkBarChartActor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
        // **** donothing is ignored because this class has no new non-static members.
      }

      /// <summary>
      /// Wraps an existing pointer. NewInstance and SafeDownCast pass false as bConst.
      /// </summary>
      public vtkBarChartActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst)
      {
      }

      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
        if (disposing)
        {
          base.Dispose(true);
        }
        else
        {
          base.Dispose(false);
        }
      }

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkObject_SafeDownCast(IntPtr obj);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkBarChartActor_SafeDownCast(IntPtr obj);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern unsafe sbyte* vtkBarChartActor_StringGetClassName(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkBarChartActor_NewInstance(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkBarChartActor_SetBarColor(IntPtr native, int i, double r, double g, double b);

      /// <summary>
      /// Takes a raw char pointer whose lifetime SetBarLabel controls.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern unsafe void vtkBarChartActor_SetBarLabel(IntPtr native, int i, sbyte* label);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern unsafe sbyte* vtkBarChartActor_GetBarLabel(IntPtr native, int i);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkBarChartActor_New();
   
    }
}
