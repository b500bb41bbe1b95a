/*
 * Wraps a native image source so managed callers can read and replace its image-data output. Each
 * method checks m_instance through Module1.bct and throws ApplicationException when that yields
 * null. It then forwards to one Module1 function and wraps any returned pointer in a new managed
 * object. SetOutput also converts its argument through bbo, and both checks must pass before bcv
 * is called. A new instance gets its pointer from Module1.wc or from the caller, and disposal runs
 * localDispose before base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkImageSource : vtkSource
{
    /// <summary>
    /// Marshal.PtrToStringAnsi copies the name at vo's pointer into managed memory, returning null
    /// when that pointer is zero.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkImageSource* arg0 = global::Module1.bct((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// Wraps bcu's pointer in a new object with bConst false; the pointer is not checked, and each
    /// call returns a different wrapper.
    /// </summary>
    public unsafe vtkImageSource NewInstance() {
        IntPtr instance = m_instance;
        global::vtkImageSource* arg0 = global::Module1.bct((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkImageSource* ret = global::Module1.bcu(arg0);
        result = new IntPtr(ret);
        return new vtkImageSource(result, false);
    }

    /// <summary>
    /// The argument is converted through bbo before this instance goes through bct. An argument
    /// that fails that conversion throws, and bcv is not called.
    /// </summary>
    public unsafe void SetOutput(vtkImageData output) {
        IntPtr output_ptr;
        output_ptr = ((vtkObjectBase) output).GetNativePointer();
        global::vtkImageData* output_cast = global::Module1.bbo((global::vtkObjectBase*) output_ptr.ToPointer());
        if (output_cast == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr instance = m_instance;
        global::vtkImageSource* arg0 = global::Module1.bct((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.bcv(arg0, output_cast);
    }

    /// <summary>
    /// idx is passed to bcw unchanged; no range check is made here, and the result is wrapped
    /// whether or not it is zero.
    /// </summary>
    public unsafe vtkImageData GetOutput(int idx) {
        IntPtr instance = m_instance;
        global::vtkImageSource* arg0 = global::Module1.bct((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkImageData* ret = global::Module1.bcw(arg0, idx);
        result = new IntPtr(ret);
        return new vtkImageData(result, false);
    }

    /// <summary>
    /// Calls the bcw overload without an index, producing a new vtkImageData wrapper each time.
    /// </summary>
    public unsafe vtkImageData GetOutput() {
        IntPtr instance = m_instance;
        global::vtkImageSource* arg0 = global::Module1.bct((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkImageData* ret = global::Module1.bcw(arg0);
        result = new IntPtr(ret);
        return new vtkImageData(result, false);
    }

    /// <summary>
    /// The finally block disposes this instance only when success was never set, which happens when
    /// wc or SetNativePointer throws.
    /// </summary>
    public unsafe vtkImageSource()
        :base (false)
    {
        bool success = false;
        try {
            var native = global::Module1.wc();
            IntPtr nativePtr = new IntPtr( native );
            this.SetNativePointer( nativePtr );
            success = true;
        }
        finally {
            if (!success) Dispose( true );
        }
    }

    /// <summary>
    /// Forwards the flag to the base constructor without creating or setting a native pointer.
    /// </summary>
    public vtkImageSource([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts a supplied native pointer; NewInstance and GetOutput build their results with the
    /// same kind of constructor.
    /// </summary>
    public vtkImageSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// On the disposing path, base.Dispose runs in finally so it is reached even if localDispose
    /// throws; otherwise only base.Dispose runs.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
        if (disposing)
        {
            try {
                localDispose();
            }
            finally {
                base.Dispose( disposing );
            }

        }
        else {
            base.Dispose( disposing );
        }
    }

} // vtkImageSource

} // vtk
