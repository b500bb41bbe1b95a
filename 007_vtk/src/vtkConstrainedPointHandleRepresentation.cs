/*
 * Wraps a native handle-representation object whose pointer sits in m_instance and forwards each
 * managed call to a flat native function from VtkNative. Every instance method takes the same
 * path: read m_instance, check it again with the class's native SafeDownCast, throw
 * ApplicationException if that gives zero, then pass the checked pointer to the native call.
 * Methods that take wrapped objects (poly data, a plane, a plane set) cast the argument first, so
 * a bad argument fails before the instance is checked. Native objects handed back are put in new
 * wrappers built through the (IntPtr, bool) constructor, and construction and disposal chain to
 * vtkHandleRepresentation.
 */
namespace vtk{
  using System;
  using System.Runtime.InteropServices;
  using static global::VtkNative;

  /// <summary>
  /// Declares no fields of its own; every method reads the m_instance pointer, which this class
  /// uses but does not declare, and that pointer is filled by SetNativePointer or by the IntPtr
  /// constructor.
  /// </summary>
  public class vtkConstrainedPointHandleRepresentation : vtkHandleRepresentation
  {
    /// <summary>
    /// Hides the inherited GetClassName but reads the name through the generic
    /// vtkObjectBase_GetClassName, once the pointer has been confirmed as this class.
    /// </summary>
    public new unsafe string GetClassName()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation *tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      // A zero result means m_instance is null or points to another native class; throwing here
      // keeps such a pointer away from the native call below.
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The checked pointer is cast back to vtkObjectBase because the name lookup is the generic
      // base-class function, not a class-specific one.
      sbyte* tempReturn = vtkObjectBase_GetClassName((global::vtkObjectBase*)tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      // Marshal.PtrToStringAnsi copies the native characters into a new managed string, so the
      // result does not depend on the native buffer afterwards.
      return Marshal.PtrToStringAnsi(tempReturnObj);
    }

    /// <summary>
    /// Asks the checked native object for a new instance through the native NewInstance function
    /// and wraps the returned pointer, with bConst false, in a new managed object of this class.
    /// </summary>
    public unsafe vtkConstrainedPointHandleRepresentation NewInstance()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkConstrainedPointHandleRepresentation* tempReturn = vtkConstrainedPointHandleRepresentation_NewInstance(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return (vtkConstrainedPointHandleRepresentation)(new vtkConstrainedPointHandleRepresentation(tempReturnObj, false));
    }

    /// <summary>
    /// Casts in two steps: first to vtkObject, which throws when o's native pointer is not a
    /// vtkObject, then to this class. o must be non-null, because GetNativePointer is called on it
    /// directly.
    /// </summary>
    public new static unsafe vtkConstrainedPointHandleRepresentation SafeDownCast(vtkObject o)
    {
      IntPtr tempoPtr = o.GetNativePointer();
      global::vtkObject *tempInput = vtkObject_SafeDownCast((global::vtkObjectBase*)tempoPtr.ToPointer());
      if (!((nint)tempInput != 0))
        throw new ApplicationException("Could not downcast pointer to native class.");
      // The pointer from the class-specific cast is wrapped just as it comes back, using the
      // IntPtr constructor with bConst false.
      global::vtkConstrainedPointHandleRepresentation *tempReturn = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempInput);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return new vtkConstrainedPointHandleRepresentation(tempReturnObj, false);
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetCursorShape(vtkPolyData* cursorShape)
    public unsafe void SetCursorShape(vtkPolyData cursorShape)
    {
      // The argument is handled first. A null cursorShape throws NullReferenceException here, and
      // a native object that is not poly data reaches the ApplicationException below, before
      // m_instance is read.
      IntPtr tempObjectPtr = cursorShape.GetNativePointer();
      global::vtkPolyData* tempObject = vtkPolyData_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // Reached only when both casts have given non-zero pointers. The raw native poly data
      // pointer is passed, not the managed wrapper.
      vtkConstrainedPointHandleRepresentation_SetCursorShape(tempThis, tempObject);

    }

    // C++ Method: vtkPolyData* vtkConstrainedPointHandleRepresentation::GetCursorShape()
    public unsafe vtkPolyData GetCursorShape()
    {
      // Checks the instance pointer the same way as the setters, then asks the native side for the
      // cursor shape.
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkPolyData *tempReturn = vtkConstrainedPointHandleRepresentation_GetCursorShape(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      // Each call builds a new vtkPolyData wrapper around the returned pointer, so two calls give
      // two distinct managed objects even when the native shape is the same.
      return (vtkPolyData)(new vtkPolyData(tempReturnObj, false));
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetActiveCursorShape(vtkPolyData* activeShape)
    public unsafe void SetActiveCursorShape(vtkPolyData activeShape)
    {
      // Follows the same order as SetCursorShape: the activeShape cast and its check come before
      // the instance check, so a null or mistyped shape fails first.
      IntPtr tempObjectPtr = activeShape.GetNativePointer();
      global::vtkPolyData* tempObject = vtkPolyData_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_SetActiveCursorShape(tempThis, tempObject);

    }

    // C++ Method: vtkPolyData* vtkConstrainedPointHandleRepresentation::GetActiveCursorShape()
    public unsafe vtkPolyData GetActiveCursorShape()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkPolyData *tempReturn = vtkConstrainedPointHandleRepresentation_GetActiveCursorShape(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      // As in GetCursorShape, a new wrapper is made on every call, with bConst false.
      return (vtkPolyData)(new vtkPolyData(tempReturnObj, false));
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetProjectionNormalToXAxis()
    public unsafe void SetProjectionNormalToXAxis()
    {
      // The four SetProjectionNormalTo methods differ only in the native function they call; each
      // needs nothing beyond the checked instance pointer.
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_SetProjectionNormalToXAxis(tempThis);
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetProjectionNormalToYAxis()
    public unsafe void SetProjectionNormalToYAxis()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_SetProjectionNormalToYAxis(tempThis);
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetProjectionNormalToZAxis()
    public unsafe void SetProjectionNormalToZAxis()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_SetProjectionNormalToZAxis(tempThis);
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetProjectionNormalToOblique()
    public unsafe void SetProjectionNormalToOblique()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_SetProjectionNormalToOblique(tempThis);
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetObliquePlane(vtkPlane* arg0)
    public unsafe void SetObliquePlane(vtkPlane arg0)
    {
      // arg0 goes through vtkPlane_SafeDownCast, so a wrapper whose native object is not a
      // vtkPlane is rejected with ApplicationException before m_instance is touched.
      IntPtr tempObjectPtr = arg0.GetNativePointer();
      global::vtkPlane* tempObject = vtkPlane_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_SetObliquePlane(tempThis, tempObject);

    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetProjectionPosition(double position)
    public unsafe void SetProjectionPosition(double position)
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // position is passed through as a double with no range check on the managed side.
      vtkConstrainedPointHandleRepresentation_SetProjectionPosition(tempThis, position);
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::AddBoundingPlane(vtkPlane* plane)
    public unsafe void AddBoundingPlane(vtkPlane plane)
    {
      // Uses the same single-plane cast as SetObliquePlane; the plane must be a non-null vtkPlane
      // wrapper or the call throws before any native work.
      IntPtr tempObjectPtr = plane.GetNativePointer();
      global::vtkPlane* tempObject = vtkPlane_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_AddBoundingPlane(tempThis, tempObject);

    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::RemoveBoundingPlane(vtkPlane* plane)
    public unsafe void RemoveBoundingPlane(vtkPlane plane)
    {
      // Casts and checks exactly as AddBoundingPlane does, then passes the same kind of native
      // vtkPlane pointer to the remove function.
      IntPtr tempObjectPtr = plane.GetNativePointer();
      global::vtkPlane* tempObject = vtkPlane_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_RemoveBoundingPlane(tempThis, tempObject);

    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::RemoveAllBoundingPlanes()
    public unsafe void RemoveAllBoundingPlanes()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // Takes no argument, so the only check that can fail is the instance downcast.
      vtkConstrainedPointHandleRepresentation_RemoveAllBoundingPlanes(tempThis);
    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetBoundingPlanes(vtkPlanes* planes)
    public unsafe void SetBoundingPlanes(vtkPlanes planes)
    {
      IntPtr tempObjectPtr = planes.GetNativePointer();
      // Casts with vtkPlanes_SafeDownCast rather than the vtkPlane_SafeDownCast used by the
      // single-plane methods, so the argument's native object must be a vtkPlanes.
      global::vtkPlanes* tempObject = vtkPlanes_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkConstrainedPointHandleRepresentation_SetBoundingPlanes(tempThis, tempObject);

    }

    // C++ Method: void vtkConstrainedPointHandleRepresentation::SetPosition(double x, double y, double z)
    public unsafe void SetPosition(double x, double y, double z)
    {
      IntPtr tempOPtr = m_instance;
      global::vtkConstrainedPointHandleRepresentation* tempThis = vtkConstrainedPointHandleRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // Passes the three coordinates unchanged in x, y, z order; the managed side does no clamping
      // of its own.
      vtkConstrainedPointHandleRepresentation_SetPosition(tempThis, x, y, z);
    }

    /// <summary>
    /// Calls base(false), then creates the native object with
    /// vtkConstrainedPointHandleRepresentation_New and stores it through SetNativePointer.
    /// </summary>
    public unsafe vtkConstrainedPointHandleRepresentation() :
      base(false)
    {
      // tempiU turns true only after SetNativePointer returns. If New or SetNativePointer throws,
      // the finally block sees false and disposes the half-built wrapper before the exception
      // leaves the constructor.
      bool tempiU = false;
      try
      {
        IntPtr temp = new IntPtr(vtkConstrainedPointHandleRepresentation_New());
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

    /// <summary>
    /// Passes donothing straight to the base constructor and creates no native object here.
    /// </summary>
    public vtkConstrainedPointHandleRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps a native pointer that already exists. NewInstance and SafeDownCast build their results
    /// with this constructor and bConst false.
    /// </summary>
    public vtkConstrainedPointHandleRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void SwigDirectorMethodDummy()
    {
    }

    /// <summary>Releases the unmanaged memory</summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Both branches end in base.Dispose with the same flag. The disposing path calls it from a
      // finally block, so base disposal is reached even if the try block throws.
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
