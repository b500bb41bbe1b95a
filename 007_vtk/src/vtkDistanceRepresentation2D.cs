/*
 * Wraps a native 2D distance representation and extends the vtkDistanceRepresentation wrapper with
 * access to its axis actor. Every instance method checks m_instance with
 * vtkDistanceRepresentation2D_SafeDownCast first and throws ApplicationException on zero.
 * NewInstance and SafeDownCast hide the base versions with new, so they return the 2D type.
 * Construction uses vtkDistanceRepresentation2D_New, and disposal defers to the base wrapper.
 */
namespace vtk{
  using System;
  using System.Runtime.InteropServices;
  using static global::VtkNative;

  public class vtkDistanceRepresentation2D : vtkDistanceRepresentation
  {
    /// <summary>
    /// Reads the name through the generic vtkObjectBase_GetClassName once the pointer is confirmed
    /// as the 2D class.
    /// </summary>
    public new unsafe string GetClassName()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceRepresentation2D *tempThis = vtkDistanceRepresentation2D_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* tempReturn = vtkObjectBase_GetClassName((global::vtkObjectBase*)tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return Marshal.PtrToStringAnsi(tempReturnObj);
    }

    /// <summary>
    /// Marked new because vtkDistanceRepresentation already has a NewInstance; this one returns the
    /// 2D wrapper type.
    /// </summary>
    public new unsafe vtkDistanceRepresentation2D NewInstance()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceRepresentation2D* tempThis = vtkDistanceRepresentation2D_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDistanceRepresentation2D* tempReturn = vtkDistanceRepresentation2D_NewInstance(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return (vtkDistanceRepresentation2D)(new vtkDistanceRepresentation2D(tempReturnObj, false));
    }

    /// <summary>
    /// First cast throws when o is not a vtkObject, then the 2D-specific cast's pointer is wrapped
    /// just as it comes back.
    /// </summary>
    public new static unsafe vtkDistanceRepresentation2D SafeDownCast(vtkObject o)
    {
      IntPtr tempoPtr = o.GetNativePointer();
      global::vtkObject *tempInput = vtkObject_SafeDownCast((global::vtkObjectBase*)tempoPtr.ToPointer());
      if (!((nint)tempInput != 0))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDistanceRepresentation2D *tempReturn = vtkDistanceRepresentation2D_SafeDownCast((global::vtkObjectBase*)tempInput);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return new vtkDistanceRepresentation2D(tempReturnObj, false);
    }

    // C++ Method: vtkAxisActor2D* vtkDistanceRepresentation2D::GetAxis()
    public unsafe vtkAxisActor2D GetAxis()
    {
      // Checks the instance, then asks the native side for the axis actor.
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceRepresentation2D* tempThis = vtkDistanceRepresentation2D_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkAxisActor2D *tempReturn = vtkDistanceRepresentation2D_GetAxis(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      // Each call makes a new vtkAxisActor2D wrapper, so repeated calls give distinct managed
      // objects for the same native actor.
      return (vtkAxisActor2D)(new vtkAxisActor2D(tempReturnObj, false));
    }

   // Void Constructor:
   public unsafe vtkDistanceRepresentation2D()
     : base(false)
    {
     // tempiU becomes true only after SetNativePointer returns; a throw from either step leaves it
     // false, and the finally block disposes the wrapper.
     bool tempiU = false;
     try
     {
       IntPtr temp = new IntPtr(vtkDistanceRepresentation2D_New());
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

    public vtkDistanceRepresentation2D([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast create their results through
    /// this constructor.
    /// </summary>
    public vtkDistanceRepresentation2D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void SwigDirectorMethodDummy()
    {
    }

    /// <summary>Releases the unmanaged memory</summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Both branches end in base.Dispose with the same flag; the disposing one runs it from a
      // finally block.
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
