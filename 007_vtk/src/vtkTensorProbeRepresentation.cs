/*
 * Wraps a native tensor probe representation through m_instance and exposes an Initialize call on
 * top of vtkWidgetRepresentation. Each instance method checks the pointer with
 * vtkTensorProbeRepresentation_SafeDownCast and throws ApplicationException on zero. The class has
 * no static SafeDownCast of its own, and its parameterless constructor creates the native object
 * through AbstractObject_New. vtkEllipsoidTensorProbeRepresentation builds on this wrapper.
 */
namespace vtk{
  using System;
  using System.Runtime.InteropServices;
  using static global::VtkNative;

  public class vtkTensorProbeRepresentation : vtkWidgetRepresentation
  {
    /// <summary>
    /// Reads the name through the generic vtkObjectBase_GetClassName after checking the pointer
    /// against this class.
    /// </summary>
    public new unsafe string GetClassName()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkTensorProbeRepresentation *tempThis = vtkTensorProbeRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* tempReturn = vtkObjectBase_GetClassName((global::vtkObjectBase*)tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return Marshal.PtrToStringAnsi(tempReturnObj);
    }

    /// <summary>
    /// Wraps the native NewInstance result as a vtkTensorProbeRepresentation with bConst false.
    /// </summary>
    public unsafe vtkTensorProbeRepresentation NewInstance()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkTensorProbeRepresentation* tempThis = vtkTensorProbeRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkTensorProbeRepresentation* tempReturn = vtkTensorProbeRepresentation_NewInstance(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return (vtkTensorProbeRepresentation)(new vtkTensorProbeRepresentation(tempReturnObj, false));
    }

    // C++ Method: void vtkTensorProbeRepresentation::Initialize()
    public unsafe void Initialize()
    {
      // Takes no argument, so the instance downcast is the only check that can throw.
      IntPtr tempOPtr = m_instance;
      global::vtkTensorProbeRepresentation* tempThis = vtkTensorProbeRepresentation_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      vtkTensorProbeRepresentation_Initialize(tempThis);
    }

   // Void Constructor:
   public unsafe vtkTensorProbeRepresentation()
     : base(false)
    {
     bool tempiU = false;
     try
     {
       // Uses AbstractObject_New rather than a class-specific New; tempiU still makes the finally
       // block dispose the wrapper if a step throws.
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

    public vtkTensorProbeRepresentation([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance builds its result through it.
    /// </summary>
    public vtkTensorProbeRepresentation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void SwigDirectorMethodDummy()
    {
    }

    /// <summary>Releases the unmanaged memory</summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // The disposing path calls the empty SwigDirectorMethodDummy inside try and runs
      // base.Dispose(true) from finally; the other path calls base.Dispose(false).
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
