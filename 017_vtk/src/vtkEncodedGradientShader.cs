/*
 * Wraps a native shader whose one operation here, UpdateShadingTable, combines a renderer, a
 * volume and an encoded gradient estimator into the shader's native state. Each call checks every
 * managed argument and this object by downcasting its native pointer to the expected type. Any
 * failed check throws ApplicationException before the native update runs. SafeDownCast turns a
 * general vtkObject wrapper into a wrapper of this type by two native downcasts in a row.
 */
namespace vtk
{
  public class vtkEncodedGradientShader : vtkObject
  {
    public unsafe string GetClassName()
    {
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientShader* vtkout =
          global::Module1.vtkEncodedGradientShader_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // The native name pointer is read as ANSI text up to its terminating zero.
       sbyte* vtkresult =
          global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(vtkmanresult);
    }

    public unsafe vtkEncodedGradientShader NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientShader* vtkout =
          global::Module1.vtkEncodedGradientShader_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // NewInstance asks the native object for a new instance of its own type and wraps the
       // pointer it returns in a fresh managed object.
       global::vtkEncodedGradientShader* vtkresult =
          global::Module1.vtkEncodedGradientShader_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       return new vtkEncodedGradientShader(vtkmanresult, false);
    }

    public static unsafe vtkEncodedGradientShader SafeDownCast(vtkObject o)
    {
       // The first stage checks that the pointer is a native vtkObject and throws if it is not. A
       // null argument instead fails with NullReferenceException at GetNativePointer. The second
       // stage downcasts to the shader type.
       System.IntPtr op = ((vtkObjectBase)o).GetNativePointer();
       global::vtkObject* vtkout =
          global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkEncodedGradientShader* vtkresult =
          global::Module1.vtkEncodedGradientShader_SafeDownCast((global::vtkObjectBase*)vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       // The returned wrapper is new each time, so it is never reference-equal to the argument
       // even when both hold the same native pointer.
       return new vtkEncodedGradientShader(vtkmanresult, false);
    }

    public unsafe void UpdateShadingTable(vtkRenderer ren, vtkVolume vol, vtkEncodedGradientEstimator gradest)
    {
       // The arguments are checked in the order renderer, volume, estimator and then this object.
       // The first failure throws, so the native update never receives a partly checked set.
       System.IntPtr op1 = ((vtkObjectBase)ren).GetNativePointer();
       global::vtkRenderer* vtkout1 =
          global::Module1.vtkRenderer_SafeDownCast((global::vtkObjectBase*)op1.ToPointer());
       if (vtkout1 == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       System.IntPtr op2 = ((vtkObjectBase)vol).GetNativePointer();
       global::vtkVolume* vtkout2 =
          global::Module1.vtkVolume_SafeDownCast((global::vtkObjectBase*)op2.ToPointer());
       if (vtkout2 == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       System.IntPtr op3 = ((vtkObjectBase)gradest).GetNativePointer();
       global::vtkEncodedGradientEstimator* vtkout3 =
          global::Module1.vtkEncodedGradientEstimator_SafeDownCast((global::vtkObjectBase*)op3.ToPointer());
       if (vtkout3 == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       System.IntPtr op = this.m_instance;
       global::vtkEncodedGradientShader* vtkout =
          global::Module1.vtkEncodedGradientShader_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       // All four pointers passed here have passed their checks, and the shading table result
       // stays inside the native shader.
       global::Module1.vtkEncodedGradientShader_UpdateShadingTable(vtkout, vtkout1, vtkout2, vtkout3);
    }

    public unsafe vtkEncodedGradientShader() : base(false)
    {
       // Should native creation or storing the pointer throw, the finally block disposes this
       // wrapper and the exception still propagates.
       bool success = false;
       try
       {
          System.IntPtr vtkresult =
             new System.IntPtr((void*)global::Module1.vtkEncodedGradientShader_New());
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

    public vtkEncodedGradientShader([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkEncodedGradientShader(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // The finalizer path, with disposing false, skips the try block and calls the base with
       // false.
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
