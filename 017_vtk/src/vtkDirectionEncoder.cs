/*
 * Wraps a native direction encoder in a managed class so it can be handed to other wrappers, such
 * as the gradient estimator's SetDirectionEncoder. Each instance method reads the native pointer
 * held in m_instance and checks it again with this type's native SafeDownCast. If that check
 * yields null, the method throws ApplicationException. Otherwise it forwards to a Module1 function
 * and converts or wraps what comes back.
 */
namespace vtk
{
  public class vtkDirectionEncoder : vtkObject
  {
    public unsafe string GetClassName()
    {
       // The returned char pointer is read as a null-terminated ANSI string, and PtrToStringAnsi
       // gives null if the native call returns a zero pointer.
       System.IntPtr op = this.m_instance;
       global::vtkDirectionEncoder* vtkout =
          global::Module1.vtkDirectionEncoder_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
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

    public unsafe vtkDirectionEncoder NewInstance()
    {
       System.IntPtr op = this.m_instance;
       global::vtkDirectionEncoder* vtkout =
          global::Module1.vtkDirectionEncoder_SafeDownCast((global::vtkObjectBase*)op.ToPointer());
       if (vtkout == null)
       {
          throw new System.ApplicationException(
			"Could not downcast pointer to native class.");
       }
       global::vtkDirectionEncoder* vtkresult =
          global::Module1.vtkDirectionEncoder_NewInstance(vtkout);
       System.IntPtr vtkmanresult = new System.IntPtr((void*)vtkresult);
       // Every call builds a new managed wrapper around the new native instance, so two calls
       // never return the same wrapper object.
       return new vtkDirectionEncoder(vtkmanresult, false);
    }

    public unsafe vtkDirectionEncoder() : base(false)
    {
       // The success flag lets the finally block dispose the half-built wrapper when creating or
       // storing the native pointer throws, without catching the exception, which still reaches
       // the caller.
       bool success = false;
       try
       {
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

    public vtkDirectionEncoder([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
    {
    }

    public vtkDirectionEncoder(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
    {
    }

    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
    {
       // With disposing true, the base cleanup sits in finally, so it runs even if work placed in
       // the try block throws; the finalizer path, with disposing false, goes straight to the
       // base.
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
