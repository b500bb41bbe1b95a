/*
 * Wraps a native image used by fixed-point ray casting. Callers allocate, clear and query its
 * pixel image and its z-buffer. The image data stays in the native object behind m_instance, and
 * each method forwards to it after checking that the pointer downcasts to this type, throwing
 * ApplicationException if not. GetZBufferValue is the only method that returns data. SafeDownCast
 * converts a general object wrapper with two checked native downcasts.
 */
namespace vtk
{
  public class vtkFixedPointRayCastImage : vtkObject
  {
    public unsafe string GetClassName()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointRayCastImage* vtkout =
          global::Module1.vtkFixedPointRayCastImage_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The class name comes back as a native ANSI string and is copied into a managed string.
       sbyte* vtkresult =
          global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(vtkmanresult);
    }

    public unsafe vtkFixedPointRayCastImage NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointRayCastImage* vtkout =
          global::Module1.vtkFixedPointRayCastImage_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The new native object is wrapped in a separate managed instance, so it shares no state
       // with this one.
       global::vtkFixedPointRayCastImage* vtkresult =
          global::Module1.vtkFixedPointRayCastImage_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkFixedPointRayCastImage(vtkmanresult, false);
    }

    public static unsafe vtkFixedPointRayCastImage SafeDownCast(vtkObject o)
    {
       // A null argument fails with NullReferenceException at GetNativePointer. A non-vtkObject
       // pointer throws ApplicationException at the first downcast.
       System.IntPtr op = ((vtkObjectBase)o).GetNativePointer();
       global::vtkObject* vtkout =
          global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkFixedPointRayCastImage* vtkresult =
          global::Module1.vtkFixedPointRayCastImage_SafeDownCast((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkFixedPointRayCastImage(vtkmanresult, false);
    }

    /// <summary>
    /// The allocation itself happens in native code; this wrapper passes no sizes and returns
    /// nothing.
    /// </summary>
    public unsafe void AllocateImage()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointRayCastImage* vtkout =
          global::Module1.vtkFixedPointRayCastImage_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkFixedPointRayCastImage_AllocateImage(vtkout);
    }

    /// <summary>
    /// Like AllocateImage, this forwards only the checked pointer, and any effect is visible only
    /// through native state.
    /// </summary>
    public unsafe void ClearImage()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointRayCastImage* vtkout =
          global::Module1.vtkFixedPointRayCastImage_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkFixedPointRayCastImage_ClearImage(vtkout);
    }

    /// <summary>
    /// The coordinates are forwarded without bounds checks, so valid ranges and out-of-range
    /// behaviour are decided by native code; the float result is returned unchanged.
    /// </summary>
    public unsafe float GetZBufferValue(int x, int y)
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointRayCastImage* vtkout =
          global::Module1.vtkFixedPointRayCastImage_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       float vtkresult =
          global::Module1.vtkFixedPointRayCastImage_GetZBufferValue(vtkout, x, y);
       return vtkresult;
    }

    /// <summary>
    /// The z-buffer allocation is separate from AllocateImage and is made by its own native call.
    /// </summary>
    public unsafe void AllocateZBuffer()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointRayCastImage* vtkout =
          global::Module1.vtkFixedPointRayCastImage_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkFixedPointRayCastImage_AllocateZBuffer(vtkout);
    }

    public unsafe vtkFixedPointRayCastImage() : base(false)
    {
       // Native creation and SetNativePointer run inside try. If either throws, success stays
       // false and the finally block disposes this wrapper before the exception moves on.
       bool success = false;
       try
       {
          System.IntPtr vtkresult =
             new System.IntPtr((void*)global::Module1.vtkFixedPointRayCastImage_New());
          base.SetNativePointer(vtkresult);
          success = true;
       }
       finally
       {
          if (!success)
          {
             base.Dispose(true);
          }
       }
    }

    public vtkFixedPointRayCastImage([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkFixedPointRayCastImage(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // Both branches end in the base Dispose, and the true branch wraps it in finally so the
       // base call always runs once disposal starts.
       if (disposing) {
          try {
          } finally {
             base.Dispose(true);
          }
       } else {
          base.Dispose(false);
       }
    }
  }
}
