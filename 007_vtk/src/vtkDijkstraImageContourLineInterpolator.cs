/*
 * Wraps a native contour line interpolator and reaches it through VtkNative calls on the pointer
 * in m_instance. Each instance method downcasts that pointer to this class first and throws
 * ApplicationException on zero. SafeDownCast is the one place that returns null instead of
 * throwing when the class-specific cast fails. Construction creates the native object through
 * vtkDijkstraImageContourLineInterpolator_New, and disposal passes straight to
 * vtkContourLineInterpolator.
 */
namespace vtk{
  using System;
  using System.Runtime.InteropServices;
  using static global::VtkNative;

  public class vtkDijkstraImageContourLineInterpolator : vtkContourLineInterpolator
  {
    /// <summary>
    /// Reads the name through the generic vtkObjectBase_GetClassName once the pointer is confirmed
    /// as this class, and copies it into a managed string.
    /// </summary>
    public new unsafe string GetClassName()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDijkstraImageContourLineInterpolator *tempThis = vtkDijkstraImageContourLineInterpolator_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* tempReturn = vtkObjectBase_GetClassName((global::vtkObjectBase*)tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return Marshal.PtrToStringAnsi(tempReturnObj);
    }

    /// <summary>
    /// Requests a new native instance from the checked object and wraps it with bConst false.
    /// </summary>
    public unsafe vtkDijkstraImageContourLineInterpolator NewInstance()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDijkstraImageContourLineInterpolator* tempThis = vtkDijkstraImageContourLineInterpolator_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDijkstraImageContourLineInterpolator* tempReturn = vtkDijkstraImageContourLineInterpolator_NewInstance(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return (vtkDijkstraImageContourLineInterpolator)(new vtkDijkstraImageContourLineInterpolator(tempReturnObj, false));
    }

    /// <summary>
    /// Throws when o's pointer is not a vtkObject, but returns null when it is a vtkObject of some
    /// other class, so callers must handle both outcomes.
    /// </summary>
    public new static unsafe vtkDijkstraImageContourLineInterpolator SafeDownCast(vtkObject o)
    {
      IntPtr tempoPtr = o.GetNativePointer();
      global::vtkObject *tempInput = vtkObject_SafeDownCast((global::vtkObjectBase*)tempoPtr.ToPointer());
      if (!((nint)tempInput != 0))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDijkstraImageContourLineInterpolator *tempReturn = vtkDijkstraImageContourLineInterpolator_SafeDownCast((global::vtkObjectBase*)tempInput);
      // Null is returned here, so no wrapper is ever built around a zero pointer from the
      // class-specific cast.
      if (!((nint)tempReturn != 0))
        return null;
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return new vtkDijkstraImageContourLineInterpolator(tempReturnObj, false);
    }

   // Void Constructor:
   public unsafe vtkDijkstraImageContourLineInterpolator()
     : base(false)
    {
     // tempiU is set only after SetNativePointer succeeds; if either step throws, the finally
     // block disposes the partly built object.
     bool tempiU = false;
     try
     {
       IntPtr temp = new IntPtr(vtkDijkstraImageContourLineInterpolator_New());
       SetNativePointer(temp);
       tempiU = true;
     }
     finally
     {
       if (!tempiU)
       {
         base.Dispose(true);
       }
     }
   }

    public vtkDijkstraImageContourLineInterpolator([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer without creating a new one; NewInstance and SafeDownCast
    /// use it with bConst false.
    /// </summary>
    public vtkDijkstraImageContourLineInterpolator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void SwigDirectorMethodDummy()
    {
    }

    /// <summary>Releases the unmanaged memory</summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Both branches hand disposal to the base with the same flag; the disposing path runs it
      // from a finally block.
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
      {
        base.Dispose(false);
      }
    }
  }
}
