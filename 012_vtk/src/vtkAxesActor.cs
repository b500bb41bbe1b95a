/*
 * Wraps a native axes actor from the vtkHybrid library so that managed code can create it, set the
 * lengths and shapes of its three axes, and reach the tip property, shaft property and caption
 * actor of each axis. Every instance method first re-casts the stored pointer m_instance through
 * vtkAxesActor_SafeDownCast. If that yields zero it throws ApplicationException; otherwise it
 * forwards its arguments unchanged to a Cdecl entry point. Object results come back as raw
 * pointers and are wrapped in new managed wrappers, built with false as the second constructor
 * argument. Creation goes through vtkAxesActor_New, and disposal is handed to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

    /// <summary>
    /// m_instance, SetNativePointer and GetNativePointer are not declared here and come from the
    /// base chain. This class writes the native pointer only once, through SetNativePointer in its
    /// parameterless constructor.
    /// </summary>
    public class vtkAxesActor : vtkProp3D
    {
      /// <summary>
      /// Every DllImport below names this library and the Cdecl convention. That includes the
      /// generic vtkObject and vtkPolyData casts, so all of them must be exported from this one
      /// library.
      /// </summary>
      private const string NativeLib = "vtkHybrid";

      /// <summary>
      /// Declared with new, so it hides rather than overrides the base version, and the static type
      /// at the call site decides which one runs. It copies the native char pointer into a managed
      /// string with PtrToStringAnsi, so the returned string does not depend on the native buffer
      /// afterwards.
      /// </summary>
      public new unsafe string GetClassName() {
        // The cast is repeated on every call, not cached. A zero result stops the method with an
        // exception before any native call is made, so nothing is changed on the native side.
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* result = vtkAxesActor_StringGetClassName(native);
        IntPtr intptr = new IntPtr((void*) result);

        return Marshal.PtrToStringAnsi(intptr);
      }

      /// <summary>
      /// Asks the native object for a fresh object of its own class and wraps the returned pointer.
      /// The new wrapper is a separate managed object and shares no managed state with this one.
      /// </summary>
      public unsafe vtkAxesActor NewInstance()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_NewInstance(native);

        return new vtkAxesActor(intptr, false);
      }
      /// <summary>
      /// Casts in two steps. First, the argument's native pointer goes through
      /// vtkObject_SafeDownCast, and a zero result throws. Second, that result goes through
      /// vtkAxesActor_SafeDownCast, and the second result is placed straight into a new wrapper.
      /// </summary>
      public new static unsafe vtkAxesActor SafeDownCast(vtkObject o)
      {
        IntPtr native = vtkObject_SafeDownCast(o.GetNativePointer());
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_SafeDownCast(native);

        return new vtkAxesActor(intptr, false);
      }

      /// <summary>
      /// Takes one length per axis, in x, y, z order. Nothing is range- or sign-checked on the
      /// managed side, so the native object receives exactly these three doubles.
      /// </summary>
      public unsafe void SetTotalLength(double x, double y, double z)
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetTotalLength(native, x, y, z);
      }

      /// <summary>
      /// Normalized shaft lengths, one per axis in x, y, z order. They are forwarded unscaled; any
      /// relation to the total length is applied natively, not here.
      /// </summary>
      public unsafe void SetNormalizedShaftLength(double x, double y, double z)
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetNormalizedShaftLength(native, x, y, z);
      }

      /// <summary>
      /// Same forwarding as the shaft lengths, for the tip part of each axis.
      /// </summary>
      public unsafe void SetNormalizedTipLength(double x, double y, double z)
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetNormalizedTipLength(native, x, y, z);
      }

      /// <summary>
      /// Label positions per axis, passed through unchecked in x, y, z order.
      /// </summary>
      public unsafe void SetNormalizedLabelPosition(double x, double y, double z)
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetNormalizedLabelPosition(native, x, y, z);
      }

      /// <summary>
      /// Forwards a raw integer shape code without validating it. The three named setters that
      /// follow select a shape without the caller needing the codes.
      /// </summary>
      public unsafe void SetShaftType(int type)
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetShaftType(native, type);
      }

      /// <summary>
      /// Each named shaft setter calls its own native entry point; none of them goes through
      /// SetShaftType with a code.
      /// </summary>
      public unsafe void SetShaftTypeToCylinder()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetShaftTypeToCylinder(native);
      }

      public unsafe void SetShaftTypeToLine()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetShaftTypeToLine(native);
      }

      /// <summary>
      /// The custom shape itself is supplied by SetUserDefinedShaft. This wrapper imposes no order
      /// between the two calls; each is a separate native call.
      /// </summary>
      public unsafe void SetShaftTypeToUserDefined()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetShaftTypeToUserDefined(native);
      }

      /// <summary>
      /// Integer-code counterpart for the tip shape, forwarded unvalidated in the same way as
      /// SetShaftType.
      /// </summary>
      public unsafe void SetTipType(int type)
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetTipType(native, type);
      }

      /// <summary>
      /// Named tip setters: each maps to its own native entry point and takes no arguments.
      /// </summary>
      public unsafe void SetTipTypeToCone()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetTipTypeToCone(native);
      }

      public unsafe void SetTipTypeToSphere()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetTipTypeToSphere(native);
      }

      /// <summary>
      /// The custom tip geometry comes from SetUserDefinedTip. Order between the two calls is left
      /// to the caller.
      /// </summary>
      public unsafe void SetTipTypeToUserDefined()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetTipTypeToUserDefined(native);
      }

      /// <summary>
      /// The argument is cast to vtkPolyData before this object is cast, so an argument of the
      /// wrong native type throws before this object's pointer is checked. Both checks come before
      /// the single native call, so a throw here leaves the native actor untouched.
      /// </summary>
      public unsafe void SetUserDefinedTip(vtkPolyData arg0)
      {
        IntPtr arg0Native = vtkPolyData_SafeDownCast(arg0.GetNativePointer());
        if (arg0Native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // Passes the cast result arg0Native, not the managed wrapper. The native side sees only
        // the pointer.
        vtkAxesActor_SetUserDefinedTip(native, arg0Native);
      }

      /// <summary>
      /// Same two-cast order and failure behaviour as SetUserDefinedTip, applied to the shaft
      /// geometry.
      /// </summary>
      public unsafe void SetUserDefinedShaft(vtkPolyData arg0)
      {
        IntPtr arg0Native = vtkPolyData_SafeDownCast(arg0.GetNativePointer());
        if (arg0Native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        vtkAxesActor_SetUserDefinedShaft(native, arg0Native);
      }

      /// <summary>
      /// Each call builds a new vtkProperty wrapper around the pointer returned by the native
      /// getter. Two calls therefore give two distinct managed objects naming the same native
      /// pointer, and settings made through either affect the same native object.
      /// </summary>
      public unsafe vtkProperty GetXAxisTipProperty()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetXAxisTipProperty(native);

        return new vtkProperty(intptr, false);
      }

      /// <summary>
      /// Y-axis tip property, wrapped the same way as the X-axis getter.
      /// </summary>
      public unsafe vtkProperty GetYAxisTipProperty()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetYAxisTipProperty(native);

        return new vtkProperty(intptr, false);
      }

      /// <summary>
      /// Z-axis tip property, wrapped the same way as the X-axis getter.
      /// </summary>
      public unsafe vtkProperty GetZAxisTipProperty()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetZAxisTipProperty(native);

        return new vtkProperty(intptr, false);
      }

      /// <summary>
      /// Shaft properties follow the same wrapping as the tip getters: a new wrapper per call, and
      /// no copy of the native object.
      /// </summary>
      public unsafe vtkProperty GetXAxisShaftProperty()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetXAxisShaftProperty(native);

        return new vtkProperty(intptr, false);
      }

      public unsafe vtkProperty GetYAxisShaftProperty()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetYAxisShaftProperty(native);

        return new vtkProperty(intptr, false);
      }

      public unsafe vtkProperty GetZAxisShaftProperty()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetZAxisShaftProperty(native);

        return new vtkProperty(intptr, false);
      }

      /// <summary>
      /// Returns a vtkCaptionActor2D wrapper over the native caption actor of the X axis. It is
      /// built with false as the second argument, like the property getters.
      /// </summary>
      public unsafe vtkCaptionActor2D GetXAxisCaptionActor2D()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetXAxisCaptionActor2D(native);

        return new vtkCaptionActor2D(intptr, false);
      }

      /// <summary>
      /// Y-axis caption, wrapped in a new object on each call.
      /// </summary>
      public unsafe vtkCaptionActor2D GetYAxisCaptionActor2D()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetYAxisCaptionActor2D(native);

        return new vtkCaptionActor2D(intptr, false);
      }

      /// <summary>
      /// Z-axis caption, wrapped in a new object on each call.
      /// </summary>
      public unsafe vtkCaptionActor2D GetZAxisCaptionActor2D()
      {
        IntPtr native = vtkAxesActor_SafeDownCast(m_instance);
        if (native == IntPtr.Zero) {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr intptr = vtkAxesActor_GetZAxisCaptionActor2D(native);

        return new vtkCaptionActor2D(intptr, false);
      }
      /// <summary>
      /// Passes false to the base, then creates the native object with vtkAxesActor_New and stores
      /// it through SetNativePointer.
      /// </summary>
      public unsafe vtkAxesActor() : base(false)
      {
        bool _ptrAllocated = false;
        try
        {
           IntPtr ret = vtkAxesActor_New();
           SetNativePointer(ret);
           // Set only after both the creation and SetNativePointer have returned. If either
           // throws, the flag stays false and the finally block disposes the half-built wrapper
           // before the exception leaves the constructor.
           _ptrAllocated = true;
        }
        finally
        {
           if (!_ptrAllocated)
             Dispose(true);
        }

      }
      public vtkAxesActor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
        // **** donothing is ignored because this class has no new non-static members.
      }

      /// <summary>
      /// Wraps an existing native pointer instead of creating one. NewInstance and SafeDownCast use
      /// it, always passing false as bConst.
      /// </summary>
      public vtkAxesActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)  : base(native, bConst)
      {
      }

      /// <summary>
      /// Forwards the flag unchanged, so both the explicit path and the finalizer path end in the
      /// base class's Dispose with the same value.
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

      /// <summary>
      /// Used only by SafeDownCast, as the generic first cast of the argument before the
      /// class-specific one.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkObject_SafeDownCast(IntPtr obj);

      /// <summary>
      /// Used only by SetUserDefinedTip and SetUserDefinedShaft to check their argument before it
      /// is passed on.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkPolyData_SafeDownCast(IntPtr obj);

      /// <summary>
      /// Called at the top of every instance method on m_instance, and once more in SafeDownCast on
      /// the generic cast result.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_SafeDownCast(IntPtr obj);

      /// <summary>
      /// Returns a raw char pointer, hence unsafe. GetClassName turns it into a managed string.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern unsafe sbyte* vtkAxesActor_StringGetClassName(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_NewInstance(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetTotalLength(IntPtr native, double x, double y, double z);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetNormalizedShaftLength(IntPtr native, double x, double y, double z);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetNormalizedTipLength(IntPtr native, double x, double y, double z);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetNormalizedLabelPosition(IntPtr native, double x, double y, double z);

      /// <summary>
      /// The int is passed as a 32-bit value with no managed-side mapping to names.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetShaftType(IntPtr native, int type);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetShaftTypeToCylinder(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetShaftTypeToLine(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetShaftTypeToUserDefined(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetTipType(IntPtr native, int type);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetTipTypeToCone(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetTipTypeToSphere(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetTipTypeToUserDefined(IntPtr native);

      /// <summary>
      /// Both parameters are plain pointers. The second is the vtkPolyData cast result taken from
      /// the managed argument.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetUserDefinedTip(IntPtr native, IntPtr arg0);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern void vtkAxesActor_SetUserDefinedShaft(IntPtr native, IntPtr arg0);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetXAxisTipProperty(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetYAxisTipProperty(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetZAxisTipProperty(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetXAxisShaftProperty(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetYAxisShaftProperty(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetZAxisShaftProperty(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetXAxisCaptionActor2D(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetYAxisCaptionActor2D(IntPtr native);

      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_GetZAxisCaptionActor2D(IntPtr native);

      /// <summary>
      /// Called only by the parameterless constructor, inside its guarded try block.
      /// </summary>
      [DllImport(NativeLib, CallingConvention = CallingConvention.Cdecl)]
      private static extern IntPtr vtkAxesActor_New();
   
    }
}
