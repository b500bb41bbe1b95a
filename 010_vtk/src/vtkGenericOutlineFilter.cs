/*
 * Lets managed code hold and drive a native outline-filter object through the pointer kept in the
 * inherited m_instance. Each method first passes that pointer through Module1.kd and throws
 * ApplicationException when the result is zero. It then makes one Module1 call and converts or
 * wraps what comes back. A wrapper can take a fresh pointer from Module1.kf, adopt an existing
 * one, or leave setup to the base class.
 */
namespace vtk {
  public class vtkGenericOutlineFilter: vtkPolyDataAlgorithm {
    public unsafe string GetClassName(){
      global::vtkGenericOutlineFilter* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.kd((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret;
      ret = global::Module1.fi((global::vtkObjectBase*)arg0);
      System.IntPtr ip1 = new System.IntPtr((void*)ret);
      // PtrToStringAnsi copies the native characters into a new managed string, and a zero pointer
      // gives null; nothing here frees the native text.
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ip1);
    }
    public unsafe vtkGenericOutlineFilter NewInstance(){
      global::vtkGenericOutlineFilter* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.kd((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkGenericOutlineFilter* ret;
      ret = global::Module1.ke(arg0);
      System.IntPtr op0 = new System.IntPtr((void*)ret);
      // The returned pointer goes into a new wrapper with bConst false, a managed object separate
      // from this one.
      return new vtkGenericOutlineFilter(op0, false);
    }
    public unsafe static vtkGenericOutlineFilter SafeDownCast(vtkObject o) {
      global::vtkObject* arg0;
      // A null o fails here with NullReferenceException before any native call; a failed pointer
      // check throws instead of returning null.
      System.IntPtr ip0 = o.GetNativePointer();
      arg0 = global::Module1.ez((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkGenericOutlineFilter* ret;
      ret = global::Module1.kd((global::vtkObjectBase*)arg0);
      System.IntPtr op0 = new System.IntPtr((void*)ret);
      return new vtkGenericOutlineFilter(op0, false);
    }
    public unsafe vtkGenericOutlineFilter():base(false){
      bool ret_ctx = false;
      // If Module1.kf or SetNativePointer throws, ret_ctx stays false and the finally block passes
      // the half-built object to base.Dispose(true); the exception still reaches the caller.
      try {
        System.IntPtr native = new System.IntPtr((void*)global::Module1.kf());
        this.SetNativePointer(native);
        ret_ctx = true;
      } finally {
        if(!ret_ctx) {
          base.Dispose(true);
        }
      }
    }
    public vtkGenericOutlineFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing):base(donothing){
    }
    public vtkGenericOutlineFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst):base(native, bConst){
    }
    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
      // Both branches forward the same disposing flag, so release follows whatever
      // vtkPolyDataAlgorithm.Dispose does.
      if(disposing) {
        base.Dispose(true);
        return;
      }
      base.Dispose(false);
    }
  }
}
