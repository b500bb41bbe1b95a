/*
 * Wraps a native object that sits on the image-source chain and exposes the data-set input it
 * reads. Each method checks m_instance through Module1.aop and throws ApplicationException on a
 * null result. It then calls a single Module1 entry point and wraps the returned pointer in a new
 * managed object. Construction and disposal mirror the other wrappers: a pointer from Module1.wc
 * or one supplied by the caller, with localDispose run before base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkDataSetToImageFilter : vtkImageSource
{
    /// <summary>
    /// aop is applied before vo, so the name is read only after this instance passes that
    /// conversion. A zero string pointer gives null.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkDataSetToImageFilter* arg0 = global::Module1.aop((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// Each call wraps the pointer from aoq in a new object with bConst false; no zero check is
    /// made.
    /// </summary>
    public unsafe vtkDataSetToImageFilter NewInstance() {
        IntPtr instance = m_instance;
        global::vtkDataSetToImageFilter* arg0 = global::Module1.aop((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSetToImageFilter* ret = global::Module1.aoq(arg0);
        result = new IntPtr(ret);
        return new vtkDataSetToImageFilter(result, false);
    }

    /// <summary>
    /// The input pointer from aor is wrapped as a vtkDataSet without a null check.
    /// </summary>
    public unsafe vtkDataSet GetInput() {
        IntPtr instance = m_instance;
        global::vtkDataSetToImageFilter* arg0 = global::Module1.aop((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aor(arg0);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// If creation or SetNativePointer throws, Dispose(true) runs in finally and the exception
    /// continues to the caller.
    /// </summary>
    public unsafe vtkDataSetToImageFilter()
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
    /// Passes the flag through to the base class and sets no pointer.
    /// </summary>
    public vtkDataSetToImageFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts a supplied native pointer; NewInstance uses this constructor.
    /// </summary>
    public vtkDataSetToImageFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// With disposing true, base.Dispose still runs if localDispose throws; with disposing false,
    /// only base.Dispose is called.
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

} // vtkDataSetToImageFilter

} // vtk
