/*
 * Wraps a native canvas image source so managed code can set a draw color, draw and fill shapes,
 * paste images, and choose the output extent and scalar type. Every instance method works the same
 * way. It casts the stored native pointer m_instance to the canvas class and throws
 * ApplicationException if that cast yields null. It then forwards its arguments unchanged to the
 * matching Module1 entry point. The class holds no managed fields of its own, so each drawing call
 * acts directly on the native object, in the order the calls are made. Constructors either create
 * a new native object or wrap an existing pointer.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Derives from vtkImageAlgorithm, so a canvas can be passed wherever that base type is
    /// expected.
    /// </summary>
    public unsafe class vtkImageCanvasSource2D : vtkImageAlgorithm
    {
      /// <summary>
      /// Reads the class name from the native object and copies it into a managed string with
      /// Marshal.PtrToStringAnsi, which reads a null-terminated ANSI string. Because the method is
      /// declared with new rather than override, a call made through a base-typed reference runs
      /// the base method instead of this one.
      /// </summary>
      public new string GetClassName()
      {
        // The cast is repeated on every call rather than stored. A null result means the wrapped
        // pointer is not a canvas object, and the method stops before any native drawing code
        // runs.
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* tmp2 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)tmp));
        IntPtr tmp3 = new IntPtr(tmp2);
        return Marshal.PtrToStringAnsi(tmp3);
      }

      /// <summary>
      /// Asks the native object for a fresh instance of its class and wraps the returned pointer in
      /// a new managed object, passing bConst false.
      /// </summary>
      public vtkImageCanvasSource2D NewInstance()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageCanvasSource2D* tmp2 = Module1.vtkImageCanvasSource2D_NewInstance_16(tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageCanvasSource2D tmp4 = new vtkImageCanvasSource2D(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// Runs two casts in sequence. The first, to the native vtkObject, throws
      /// ApplicationException when it fails. The second, to the canvas class, produces the pointer
      /// that is wrapped with bConst false.
      /// </summary>
      public static new vtkImageCanvasSource2D SafeDownCast(vtkObject o)
      {
        global::vtkObject* tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageCanvasSource2D* tmp2 = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageCanvasSource2D tmp4 = new vtkImageCanvasSource2D(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// The three SetDrawColor overloads differ only in how many components they pass. Each
      /// forwards to the native overload of the same arity, so any treatment of omitted components
      /// happens in native code.
      /// </summary>
      public void SetDrawColor(double a, double b, double c)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetDrawColor(tmp, a, b, c);
      }

      public void SetDrawColor(double a, double b)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetDrawColor(tmp, a, b);
      }

      public void SetDrawColor(double a)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetDrawColor(tmp, a);
      }

      /// <summary>
      /// Bounds are grouped per axis: both bounds of the first axis (min0, max0), then both of the
      /// second (min1, max1). For example, FillBox(0, 10, 5, 20) spans 0 to 10 on the first axis
      /// and 5 to 20 on the second. Passing x0, y0, x1, y1 order instead would describe a different
      /// box.
      /// </summary>
      public void FillBox(int min0, int max0, int min1, int max1)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_FillBox(tmp, min0, max0, min1, max1);
      }

      /// <summary>
      /// The endpoints are integer pixel coordinates, while radius is a double that is passed
      /// through without rounding.
      /// </summary>
      public void FillTube(int x0, int y0, int x1, int y1, double radius)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_FillTube(tmp, x0, y0, x1, y1, radius);
      }

      /// <summary>
      /// The three vertices are passed as interleaved x, y pairs in the order given.
      /// </summary>
      public void FillTriangle(int x0, int y0, int x1, int y1, int x2, int y2)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_FillTriangle(tmp, x0, y0, x1, y1, x2, y2);
      }

      /// <summary>
      /// The center is given as (c0, c1) in integer coordinates; the double radius is forwarded as
      /// is.
      /// </summary>
      public void DrawCircle(int c0, int c1, double radius)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_DrawCircle(tmp, c0, c1, radius);
      }

      public void DrawPoint(int p0, int p1)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_DrawPoint(tmp, p0, p1);
      }

      /// <summary>
      /// Both endpoints are integer 2D coordinates, unlike DrawSegment3D, which takes double 3D
      /// points.
      /// </summary>
      public void DrawSegment(int x0, int y0, int x1, int y1)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_DrawSegment(tmp, x0, y0, x1, y1);
      }

      /// <summary>
      /// Takes two 3D points as doubles and forwards all six values in x, y, z order for each
      /// point.
      /// </summary>
      public void DrawSegment3D(double x1, double y1, double z1, double x2, double y2, double z2)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_DrawSegment3D(tmp, x1, y1, z1, x2, y2, z2);
      }

      /// <summary>
      /// Converts arg2 to its native vtkImageData pointer before the canvas pointer is resolved.
      /// x0, y0 and sx, sy, width, height are passed to native code untouched.
      /// </summary>
      public void DrawImage(int x0, int y0, vtkImageData arg2, int sx, int sy, int width, int height)
      {
        global::vtkImageData* tmp = Module1.vtkImageData_SafeDownCast((global::vtkObjectBase*)arg2.GetNativePointer().ToPointer());
        global::vtkImageCanvasSource2D* tmp2 = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp2 == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_DrawImage(tmp2, x0, y0, tmp, sx, sy, width, height);
      }

      /// <summary>
      /// Both casts are checked here. If i is not native image data, ApplicationException is thrown
      /// before the canvas pointer is looked up.
      /// </summary>
      public void DrawImage(int x0, int y0, vtkImageData i)
      {
        global::vtkImageData* tmp = Module1.vtkImageData_SafeDownCast((global::vtkObjectBase*)i.GetNativePointer().ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageCanvasSource2D* tmp2 = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp2 == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_DrawImage(tmp2, x0, y0, tmp);
      }

      public void FillPixel(int x, int y)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_FillPixel(tmp, x, y);
      }

      /// <summary>
      /// Arguments are min/max pairs per axis in x, y, z order, matching a six-value extent.
      /// SetExtent(0, 255, 0, 255, 0, 0) describes a canvas 256 by 256 and one slice deep, because
      /// extent bounds are inclusive.
      /// </summary>
      public void SetExtent(int x1, int x2, int y1, int y2, int z1, int z2)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetExtent(tmp, x1, x2, y1, y2, z1, z2);
      }

      /// <summary>
      /// Each SetScalarTypeTo... method selects one fixed type on the native object. SetScalarType
      /// takes the same choice as an int code, and GetScalarType reads back the code currently set.
      /// </summary>
      public void SetScalarTypeToFloat()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToFloat(tmp);
      }

      public void SetScalarTypeToDouble()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToDouble(tmp);
      }

      public void SetScalarTypeToInt()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToInt(tmp);
      }

      public void SetScalarTypeToUnsignedInt()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToUnsignedInt(tmp);
      }

      public void SetScalarTypeToLong()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToLong(tmp);
      }

      public void SetScalarTypeToUnsignedLong()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToUnsignedLong(tmp);
      }

      public void SetScalarTypeToShort()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToShort(tmp);
      }

      public void SetScalarTypeToUnsignedShort()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToUnsignedShort(tmp);
      }

      public void SetScalarTypeToUnsignedChar()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToUnsignedChar(tmp);
      }

      public void SetScalarTypeToChar()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarTypeToChar(tmp);
      }

      /// <summary>
      /// The int code is forwarded as given; any validation of its value happens in native code.
      /// </summary>
      public void SetScalarType(int arg0)
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCanvasSource2D_SetScalarType_26(tmp, arg0);
      }

      /// <summary>
      /// Returns the native scalar type code as a plain int, not an enum, so callers compare it
      /// against the same codes SetScalarType accepts.
      /// </summary>
      public int GetScalarType()
      {
        global::vtkImageCanvasSource2D* tmp = Module1.vtkImageCanvasSource2D_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        return Module1.vtkImageCanvasSource2D_GetScalarType(tmp);
      }

      /// <summary>
      /// Creates a new native canvas object and attaches it to the base wrapper.
      /// </summary>
      public vtkImageCanvasSource2D() : base(false)
      {
        bool tmp0_ = false;
        try
        {
          IntPtr tmp = new IntPtr((void*)Module1.vtkImageCanvasSource2D_New_1());
          base.SetNativePointer(tmp);
          // The flag is set only after SetNativePointer returns. If creation or attachment throws,
          // the finally block disposes the partly built wrapper, and the exception still
          // propagates.
          tmp0_ = true;
        }
        finally
        {
          if(tmp0_ == false)
          {
            base.Dispose(true);
          }
        }
      }

      /// <summary>
      /// Passes the flag straight to the base constructor without creating a native object; what
      /// the flag does is decided by the base.
      /// </summary>
      public vtkImageCanvasSource2D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }

      /// <summary>
      /// Wraps an existing native pointer instead of creating one. NewInstance and SafeDownCast use
      /// this constructor with bConst false.
      /// </summary>
      public vtkImageCanvasSource2D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }

      private void ReleaseManaged()
      {
      }

      /// <summary>
      /// base.Dispose runs in the finally block, so base cleanup happens even if the disposing
      /// branch throws.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
        try
        {
          if(disposing == true)
          {
          }
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
    }
}
