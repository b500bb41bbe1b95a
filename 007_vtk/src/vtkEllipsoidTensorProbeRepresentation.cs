/*
 * Wraps a native ellipsoid tensor probe representation that derives from the
 * vtkTensorProbeRepresentation wrapper and adds no methods of its own. GetClassName, NewInstance
 * and SafeDownCast check or cast the pointer against this class and throw ApplicationException on
 * failure, and the inherited Initialize stays available. NewInstance and SafeDownCast are marked
 * new so they return this type. The parameterless constructor creates the native object with
 * vtkEllipsoidTensorProbeRepresentation_New.
 */
namespace vtk{
  using System;
  using System.Runtime.InteropServices;
  using static global::VtkNative;

  public class vtkEllipsoidTensorProbeRepresentation : vtkTensorProbeRepresentation
  {
    /// <summary>
    /// Reads the name through the generic vtkObjectBase_GetClassName once the pointer is confirmed
    /// as this class.
    /// </summary>
    public new unsafe string GetClassName()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkEllipsoidTensorProbeRepresentation *tempThis = vtkEllipsoidTensorProbeRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* tempReturn = vtkObjectBase_GetClassName((global::vtkObjectBase*)tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return Marshal.PtrToStringAnsi(tempReturnObj);
    }

    /// <summary>
    /// Hides the base NewInstance so the result is typed as this class, wrapped with bConst false.
    /// </summary>
    public new unsafe vtkEllipsoidTensorProbeRepresentation NewInstance()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkEllipsoidTensorProbeRepresentation* tempThis = vtkEllipsoidTensorProbeRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkEllipsoidTensorProbeRepresentation* tempReturn = vtkEllipsoidTensorProbeRepresentation_NewInstance(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return (vtkEllipsoidTensorProbeRepresentation)(new vtkEllipsoidTensorProbeRepresentation(tempReturnObj, false));
    }

    /// <summary>
    /// Throws if o is not a vtkObject, then wraps the class-specific cast's pointer just as it
    /// comes back.
    /// </summary>
    public new static unsafe vtkEllipsoidTensorProbeRepresentation SafeDownCast(vtkObject o)
    {
      IntPtr tempoPtr = o.GetNativePointer();
      global::vtkObject *tempInput = vtkObject_SafeDownCast((global::vtkObjectBase*)tempoPtr.ToPointer());
      if (!((nint)tempInput != 0))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkEllipsoidTensorProbeRepresentation *tempReturn = vtkEllipsoidTensorProbeRepresentation_SafeDownCast((global::vtkObjectBase*)tempInput);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return new vtkEllipsoidTensorProbeRepresentation(tempReturnObj, false);
    }

   // Void Constructor:
   public unsafe vtkEllipsoidTensorProbeRepresentation()
     : base(false)
    {
     // tempiU is set only after SetNativePointer returns; if New or SetNativePointer throws, the
     // finally block disposes the wrapper.
     bool tempiU = false;
     try
     {
       IntPtr temp = new IntPtr(vtkEllipsoidTensorProbeRepresentation_New());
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

    public vtkEllipsoidTensorProbeRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast build their results this way.
    /// </summary>
    public vtkEllipsoidTensorProbeRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void SwigDirectorMethodDummy()
    {
    }

    /// <summary>Releases the unmanaged memory</summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Disposal goes to the base with the same flag, from a finally block when disposing.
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
