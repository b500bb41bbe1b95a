/*
 * Wraps a native fixed-point volume ray-cast helper and serves as the managed base of the
 * compositing helper. It offers only the class name, a new instance of the same native type, its
 * constructors and disposal. Its Dispose adds an OnDisposing step before the base cleanup, and the
 * compositing helper's disposal passes through it.
 */
namespace vtk
{
  public class vtkFixedPointVolumeRayCastHelper : vtkObject
  {
    public unsafe string GetClassName()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointVolumeRayCastHelper* vtkout =
          global::Module1.vtkFixedPointVolumeRayCastHelper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The ANSI name pointer is converted to a managed string, or to null if it is zero.
       sbyte* vtkresult =
          global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(vtkmanresult);
    }

    public unsafe vtkFixedPointVolumeRayCastHelper NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFixedPointVolumeRayCastHelper* vtkout =
          global::Module1.vtkFixedPointVolumeRayCastHelper_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkFixedPointVolumeRayCastHelper* vtkresult =
          global::Module1.vtkFixedPointVolumeRayCastHelper_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkFixedPointVolumeRayCastHelper(vtkmanresult, false);
    }

    public unsafe vtkFixedPointVolumeRayCastHelper() : base(false)
    {
       // The flag ensures that a failure during native creation or while storing the pointer
       // disposes this wrapper and does not leave it half-initialised.
       bool success = false;
       try
       {
          System.IntPtr vtkresult =
             new System.IntPtr((void*)global::Module1.vtkFixedPointVolumeRayCastHelper_New());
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

    /// <summary>
    /// The flag only passes through to vtkObject; derived wrappers call this with false so that
    /// they can supply their own native object.
    /// </summary>
    public vtkFixedPointVolumeRayCastHelper([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkFixedPointVolumeRayCastHelper(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    private void OnDisposing()
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // OnDisposing runs inside try, so base.Dispose(true) in finally still runs if it throws.
       // The false branch, the finalizer path, skips OnDisposing.
       if (disposing) {
          try {
		OnDisposing();
          } finally {
             base.Dispose(true);
          }
       } else {
          base.Dispose(false);
       }
    }
  }
}
