/*
 * Wraps a native axis actor from vtkHybrid. It exposes a title, tick placement, axis type and
 * position, label and title scales, and BuildAxis, which takes a viewport. Each method re-casts
 * m_instance with vtkAxisActor_SafeDownCast and throws ApplicationException on zero before
 * forwarding to a Cdecl entry point. A string argument is copied into a temporary unmanaged ANSI
 * buffer that lives only for the native call. SafeDownCast returns null for an object of another
 * class, but a zero result from the first, generic cast still throws.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// Derives from vtkActor and reuses the inherited m_instance and SetNativePointer machinery. It
    /// adds no fields of its own.
    /// </summary>
    public class vtkAxisActor : vtkActor
    {
      private const string NativeLib = "vtkHybrid";

      /// <summary>
      /// Hides the base method with new and copies the native class name into a managed string, so
      /// the result outlives the native buffer.
      /// </summary>
      public new unsafe string GetClassName() {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* result = vtkAxisActor_StringGetClassName(native);
        IntPtr intptr = new IntPtr((void*) result);

        return Marshal.PtrToStringAnsi(intptr);
      }

      /// <summary>
      /// Wraps the pointer to a fresh native object of the same class. The returned wrapper is
      /// independent of this one on the managed side.
      /// </summary>
      public unsafe vtkAxisActor NewInstance()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxisActor_NewInstance(native);

        return new vtkAxisActor(intptr, false);
      }
      /// <summary>
      /// Two-step cast. Example: an object that passes the vtkObject cast but whose native class is
      /// not an axis actor gets zero from vtkAxisActor_SafeDownCast, so the method returns null. An
      /// object that fails the first cast throws instead.
      /// </summary>
      public new static unsafe vtkAxisActor SafeDownCast(vtkObject o)
      {
        IntPtr native = vtkObject_SafeDownCast(o.GetNativePointer());
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxisActor_SafeDownCast(native);
        if (intptr == IntPtr.Zero) {
          return null;
        }

        return new vtkAxisActor(intptr, false);
      }

      /// <summary>
      /// Converts t to the system ANSI code page in a fresh unmanaged buffer and passes its
      /// address. The buffer is freed once the native call returns, so the pointer is valid only
      /// during the call, and the native side must copy the text if it needs to keep it.
      /// </summary>
      public unsafe void SetTitle(string t)
      {
                    IntPtr arg0Ptr = Marshal.StringToHGlobalAnsi(t);

                    sbyte* arg0 = (sbyte*) arg0Ptr.ToPointer();

        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetTitle(native, arg0);

                    // Rebuilds an IntPtr from the sbyte* so that the same block allocated by
                    // StringToHGlobalAnsi is freed. The free has to follow the native call, never
                    // precede it.
                    IntPtr arg0Intptr = new IntPtr((void*) arg0);
                    Marshal.FreeHGlobal(arg0Intptr);
      }

      /// <summary>
      /// Tick placement setters: three argument-less calls, each mapped to its own native entry
      /// point.
      /// </summary>
      public unsafe void SetTickLocationToInside()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetTickLocationToInside(native);
      }

      public unsafe void SetTickLocationToOutside()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetTickLocationToOutside(native);
      }

      public unsafe void SetTickLocationToBoth()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetTickLocationToBoth(native);
      }

      /// <summary>
      /// Axis type setters for X, Y and Z. Each forwards to a separate entry point and takes no
      /// code.
      /// </summary>
      public unsafe void SetAxisTypeToX()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetAxisTypeToX(native);
      }

      public unsafe void SetAxisTypeToY()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetAxisTypeToY(native);
      }

      public unsafe void SetAxisTypeToZ()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetAxisTypeToZ(native);
      }

      /// <summary>
      /// Axis position setters name one of four Min/Max pairs. The wrapper only calls the matching
      /// native entry point.
      /// </summary>
      public unsafe void SetAxisPositionToMinMin()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetAxisPositionToMinMin(native);
      }

      public unsafe void SetAxisPositionToMinMax()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetAxisPositionToMinMax(native);
      }

      public unsafe void SetAxisPositionToMaxMax()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetAxisPositionToMaxMax(native);
      }

      public unsafe void SetAxisPositionToMaxMin()
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetAxisPositionToMaxMin(native);
      }

      /// <summary>
      /// The scale factor is forwarded as given, with no range or sign check on this side.
      /// </summary>
      public unsafe void SetLabelScale(double arg0)
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetLabelScale(native, arg0);
      }

      /// <summary>
      /// Title scale is forwarded unchecked, in the same way as SetLabelScale.
      /// </summary>
      public unsafe void SetTitleScale(double arg0)
      {
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxisActor_SetTitleScale(native, arg0);
      }

      /// <summary>
      /// The viewport is cast first, then this object. A zero result from either throws before the
      /// native call, so a wrong viewport type is reported before this object is checked.
      /// </summary>
      public unsafe void BuildAxis(vtkViewport viewport, [MarshalAs(UnmanagedType.U1)] bool arg1)
      {
        IntPtr viewportNative = vtkViewport_SafeDownCast(viewport.GetNativePointer());
        if (viewportNative == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr native = vtkAxisActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Passes the viewport's cast result, not the managed wrapper. The flag is sent through the
        // extern's one-byte marshalling.
        vtkAxisActor_BuildAxis(native, viewportNative, arg1);
      }
      /// <summary>
      /// Guarded creation: if vtkAxisActor_New or SetNativePointer throws, _ptrAllocated stays
      /// false and the finally block calls Dispose(true) before the exception propagates.
      /// </summary>
      public unsafe vtkAxisActor() : base(false)
      {
        bool _ptrAllocated = false;
        try
        {
           IntPtr ret = vtkAxisActor_New();
           SetNativePointer(ret);
           _ptrAllocated = true;
        }
        finally
        {
           if (!_ptrAllocated)
             Dispose(true);
        }

      }
      public vtkAxisActor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
        // **** donothing is ignored because this class has no new non-static members.
      }

      /// <summary>
      /// Wraps an existing native pointer. NewInstance and SafeDownCast pass false as bConst.
      /// </summary>
      public vtkAxisActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst)
      {
      }

      /// <summary>
      /// Passes the same flag to the base in both branches.
      /// </summary>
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
      private static extern IntPtr vtkViewport_SafeDownCast(IntPtr obj);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxisActor_SafeDownCast(IntPtr obj);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern unsafe sbyte* vtkAxisActor_StringGetClassName(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxisActor_NewInstance(IntPtr native);

      /// <summary>
      /// Takes sbyte* rather than string, so the caller manages the buffer that SetTitle allocates
      /// and frees.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern unsafe void vtkAxisActor_SetTitle(IntPtr native, sbyte* t);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetTickLocationToInside(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetTickLocationToOutside(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetTickLocationToBoth(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetAxisTypeToX(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetAxisTypeToY(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetAxisTypeToZ(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetAxisPositionToMinMin(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetAxisPositionToMinMax(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetAxisPositionToMaxMax(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetAxisPositionToMaxMin(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetLabelScale(IntPtr native, double arg0);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_SetTitleScale(IntPtr native, double arg0);

      /// <summary>
      /// U1 sends the flag as a single byte, matching a one-byte native bool instead of the
      /// four-byte default used for bool.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxisActor_BuildAxis(IntPtr native, IntPtr viewport, [MarshalAs(UnmanagedType.U1)] bool arg1);

      /// <summary>
      /// Used only by the parameterless constructor.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxisActor_New();
   
    }
}
