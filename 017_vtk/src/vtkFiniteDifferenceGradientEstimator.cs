/*
 * Wraps the native finite-difference gradient estimator, a subclass of the managed encoded
 * gradient estimator, so it inherits SetDirectionEncoder, Update and the index getters. Its own
 * members re-declare GetClassName and NewInstance for this type and add SafeDownCast, which checks
 * a general object wrapper in two steps. Its constructor creates only this subclass's native
 * object and does not also create one for the base.
 */
namespace vtk
{
  public class vtkFiniteDifferenceGradientEstimator : vtkEncodedGradientEstimator
  {
    /// <summary>
    /// This method is not virtual and hides the base version. A call through a
    /// vtkEncodedGradientEstimator reference runs the base method, which downcasts to the base
    /// type.
    /// </summary>
    public unsafe string GetClassName()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFiniteDifferenceGradientEstimator* vtkout =
          global::Module1.vtkFiniteDifferenceGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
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

    public unsafe vtkFiniteDifferenceGradientEstimator NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkFiniteDifferenceGradientEstimator* vtkout =
          global::Module1.vtkFiniteDifferenceGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkFiniteDifferenceGradientEstimator* vtkresult =
          global::Module1.vtkFiniteDifferenceGradientEstimator_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkFiniteDifferenceGradientEstimator(vtkmanresult, false);
    }

    public static unsafe vtkFiniteDifferenceGradientEstimator SafeDownCast(vtkObject o)
    {
       // The first downcast confirms that the pointer is a native vtkObject and throws if not; the
       // second narrows it to this estimator type.
       System.IntPtr op = ((vtkObjectBase)o).GetNativePointer();
       global::vtkObject* vtkout =
          global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkFiniteDifferenceGradientEstimator* vtkresult =
          global::Module1.vtkFiniteDifferenceGradientEstimator_SafeDownCast((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkFiniteDifferenceGradientEstimator(vtkmanresult, false);
    }

    /// <summary>
    /// Calling base(false) selects the base class's bool constructor, which only passes the flag
    /// on, so the base's parameterless constructor and its own native creation never run. That
    /// leaves exactly one native object, the one made below.
    /// </summary>
    public unsafe vtkFiniteDifferenceGradientEstimator() : base(false)
    {
       bool success = false;
       try
       {
          System.IntPtr vtkresult =
             new System.IntPtr((void*)global::Module1.vtkFiniteDifferenceGradientEstimator_New());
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

    public vtkFiniteDifferenceGradientEstimator([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkFiniteDifferenceGradientEstimator(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // base.Dispose here calls vtkEncodedGradientEstimator's override, so disposal passes
       // through each level of the chain in turn.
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
