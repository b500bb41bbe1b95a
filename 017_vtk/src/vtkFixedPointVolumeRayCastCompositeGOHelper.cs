/*
 * Wraps a native compositing helper for fixed-point volume ray casting. It derives from the
 * managed vtkFixedPointVolumeRayCastHelper, so apart from its own type-specific members everything
 * comes from that class. Its constructor builds only this subclass's native object, because
 * base(false) reaches the base's bool constructor. Disposal runs through the base helper's
 * override, including its OnDisposing step.
 */
namespace vtk
{
  public class vtkFixedPointVolumeRayCastCompositeGOHelper : vtkFixedPointVolumeRayCastHelper
  {
    /// <summary>
    /// This method is not virtual and hides the helper's GetClassName. Through a
    /// vtkFixedPointVolumeRayCastHelper reference the base version runs instead, checking against
    /// the base native type.
    /// </summary>
    public unsafe string GetClassName()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointVolumeRayCastCompositeGOHelper* vtkout =
          global::Module1.vtkFixedPointVolumeRayCastCompositeGOHelper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       sbyte* vtkresult =
          global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(vtkmanresult);
    }

    public unsafe vtkFixedPointVolumeRayCastCompositeGOHelper NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointVolumeRayCastCompositeGOHelper* vtkout =
          global::Module1.vtkFixedPointVolumeRayCastCompositeGOHelper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkFixedPointVolumeRayCastCompositeGOHelper* vtkresult =
          global::Module1.vtkFixedPointVolumeRayCastCompositeGOHelper_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkFixedPointVolumeRayCastCompositeGOHelper(vtkmanresult, false);
    }

    public static unsafe vtkFixedPointVolumeRayCastCompositeGOHelper SafeDownCast(vtkObject o)
    {
       // The pointer is checked first as a native vtkObject and then narrowed to this helper type.
       System.IntPtr op = ((vtkObjectBase)o).GetNativePointer();
       global::vtkObject* vtkout =
          global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkFixedPointVolumeRayCastCompositeGOHelper* vtkresult =
          global::Module1.vtkFixedPointVolumeRayCastCompositeGOHelper_SafeDownCast((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       // The result is always a new managed wrapper, even when the argument already holds the same
       // native pointer.
       return new vtkFixedPointVolumeRayCastCompositeGOHelper(vtkmanresult, false);
    }

    /// <summary>
    /// The base(false) call goes to vtkFixedPointVolumeRayCastHelper(bool), which passes the flag
    /// on to its base, so no second native helper is created before the one made below.
    /// </summary>
    public unsafe vtkFixedPointVolumeRayCastCompositeGOHelper() : base(false)
    {
       bool success = false;
       try
       {
          System.IntPtr vtkresult =
             new System.IntPtr((void*)global::Module1.vtkFixedPointVolumeRayCastCompositeGOHelper_New());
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

    public vtkFixedPointVolumeRayCastCompositeGOHelper([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkFixedPointVolumeRayCastCompositeGOHelper(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // base.Dispose(true) enters the helper's override, which calls its OnDisposing and then
       // disposes further up, so this class's cleanup always passes through both steps.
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
