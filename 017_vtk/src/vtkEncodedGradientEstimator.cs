/*
 * Exposes a native gradient estimator to managed code: callers attach a direction encoder, set a
 * zero-normal threshold, run Update and read encoded normal indices. Settings and results live
 * only in the native object behind m_instance, because the class keeps no managed fields of its
 * own. Each method first downcasts that pointer to this type and throws ApplicationException if
 * the downcast fails, so nothing reaches native code through a pointer of the wrong type. The
 * shader's UpdateShadingTable takes this wrapper as one of its inputs, and the finite-difference
 * estimator derives from it.
 */
namespace vtk
{
  public class vtkEncodedGradientEstimator : vtkObject
  {
    public unsafe string GetClassName()
    {
       // The name pointer is converted as a null-terminated ANSI string; a zero pointer gives null
       // instead of an empty string.
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientEstimator* vtkout =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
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

    public unsafe vtkEncodedGradientEstimator NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientEstimator* vtkout =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkEncodedGradientEstimator* vtkresult =
          global::Module1.vtkEncodedGradientEstimator_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       // The new native instance gets its own fresh wrapper, created through the constructor that
       // adopts an existing pointer.
       return new vtkEncodedGradientEstimator(vtkmanresult, false);
    }

    public unsafe void Update()
    {
       // Update returns nothing, so in this wrapper the only managed failure is the downcast
       // check; whatever the native update does is not reported back here.
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientEstimator* vtkout =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkEncodedGradientEstimator_Update(vtkout);
    }

    public unsafe int GetEncodedNormalIndex(int x_index, int y_index, int z_index)
    {
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientEstimator* vtkout =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The three coordinates go to native code unchanged, because this wrapper checks no ranges;
       // the int result is returned as the native side gives it.
       int vtkresult =
          global::Module1.vtkEncodedGradientEstimator_GetEncodedNormalIndex(vtkout, x_index, y_index, z_index);
       return vtkresult;
    }

    /// <summary>
    /// This overload passes one combined index to a separate native overload, and it has the same
    /// downcast check and no range check.
    /// </summary>
    public unsafe int GetEncodedNormalIndex(int xyz_index)
    {
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientEstimator* vtkout =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       int vtkresult =
          global::Module1.vtkEncodedGradientEstimator_GetEncodedNormalIndex(vtkout, xyz_index);
       return vtkresult;
    }

    public unsafe void SetDirectionEncoder(vtkDirectionEncoder direnc)
    {
       // The encoder argument is checked before this object, so an argument of the wrong native
       // type throws before the estimator's own pointer is read. A null argument fails with
       // NullReferenceException at GetNativePointer. In neither case is the native setter called.
       System.IntPtr op1 = ((vtkObjectBase)direnc).GetNativePointer();
       global::vtkDirectionEncoder* vtkout1 =
          global::Module1.vtkDirectionEncoder_SafeDownCast((global::vtkObjectBase*)op1.ToPointer());
       if (vtkout1 == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientEstimator* vtkout =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::Module1.vtkEncodedGradientEstimator_SetDirectionEncoder(vtkout, vtkout1);
    }

    public unsafe void SetZeroNormalThreshold(float v)
    {
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientEstimator* vtkout =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The float threshold is forwarded unchanged; this wrapper does no clamping or validation.
       global::Module1.vtkEncodedGradientEstimator_SetZeroNormalThreshold(vtkout, v);
    }

    public unsafe vtkEncodedGradientEstimator() : base(false)
    {
       bool success = false;
       try
       {
          // The native pointer is stored through SetNativePointer only after creation returns, and
          // the flag below decides whether to dispose on failure.
          System.IntPtr vtkresult =
             new System.IntPtr((void*)global::Module1.vtkAbstractClass_New());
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

    public vtkEncodedGradientEstimator([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkEncodedGradientEstimator(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // The try block is empty, so disposing true differs from false only in which flag reaches
       // the base Dispose.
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
