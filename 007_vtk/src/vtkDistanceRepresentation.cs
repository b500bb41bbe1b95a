/*
 * Wraps a native distance representation through the pointer in m_instance and forwards calls to
 * VtkNative functions. It adds methods to attach or create handle representations, and each of
 * them checks m_instance with vtkDistanceRepresentation_SafeDownCast first. Unlike the other
 * wrappers in this group, it declares no static SafeDownCast of its own. Its parameterless
 * constructor creates the native object through AbstractObject_New, not a class-specific New.
 */
namespace vtk{
  using System;
  using System.Runtime.InteropServices;
  using static global::VtkNative;

  public class vtkDistanceRepresentation : vtkWidgetRepresentation
  {
    /// <summary>
    /// Confirms the pointer is this class, then reads the name through the generic
    /// vtkObjectBase_GetClassName and copies it into a managed string.
    /// </summary>
    public new unsafe string GetClassName()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceRepresentation *tempThis = vtkDistanceRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* tempReturn = vtkObjectBase_GetClassName((global::vtkObjectBase*)tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return Marshal.PtrToStringAnsi(tempReturnObj);
    }

    /// <summary>
    /// Wraps the native NewInstance result as a vtkDistanceRepresentation with bConst false.
    /// </summary>
    public unsafe vtkDistanceRepresentation NewInstance()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceRepresentation* tempThis = vtkDistanceRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDistanceRepresentation* tempReturn = vtkDistanceRepresentation_NewInstance(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return (vtkDistanceRepresentation)(new vtkDistanceRepresentation(tempReturnObj, false));
    }

    // C++ Method: void vtkDistanceRepresentation::SetHandleRepresentation(vtkHandleRepresentation* handle)
    public unsafe void SetHandleRepresentation(vtkHandleRepresentation handle)
    {
      // handle is cast with vtkHandleRepresentation_SafeDownCast, so any native subclass of that
      // type fits; a null handle throws at GetNativePointer, and a mistyped one throws below
      // before m_instance is read.
      IntPtr tempObjectPtr = handle.GetNativePointer();
      global::vtkHandleRepresentation* tempObject = vtkHandleRepresentation_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceRepresentation* tempThis = vtkDistanceRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // Reached only when both the handle pointer and the instance pointer are non-zero.
      vtkDistanceRepresentation_SetHandleRepresentation(tempThis, tempObject);

    }

    // C++ Method: void vtkDistanceRepresentation::InstantiateHandleRepresentation()
    public unsafe void InstantiateHandleRepresentation()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceRepresentation* tempThis = vtkDistanceRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // Takes no argument, so the instance downcast is the only check that can throw.
      vtkDistanceRepresentation_InstantiateHandleRepresentation(tempThis);
    }

   // Void Constructor:
   public unsafe vtkDistanceRepresentation()
     : base(false)
    {
     bool tempiU = false;
     try
     {
       // Creates the native object with AbstractObject_New instead of a
       // vtkDistanceRepresentation_New; tempiU still guards it, so a throw disposes the half-built
       // wrapper.
       IntPtr temp = new IntPtr(AbstractObject_New());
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

    public vtkDistanceRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance builds its result this way.
    /// </summary>
    public vtkDistanceRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void SwigDirectorMethodDummy()
    {
    }

    /// <summary>Releases the unmanaged memory</summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The disposing path calls SwigDirectorMethodDummy, which has an empty body, inside try, and
      // runs base.Dispose(true) from finally, so base disposal happens even if that call throws.
      if (disposing)
      {
        try
        {
          SwigDirectorMethodDummy();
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
