/*
 * Wraps a native structured-grid source so managed callers can fetch or replace its output grid.
 * Each method sends m_instance through Module1.cdd and throws ApplicationException on a null
 * result. It then forwards to a single Module1 call and wraps any returned pointer in a new
 * managed object. SetOutput also converts its argument through cck and calls cdg only after both
 * conversions succeed. A new instance gets its pointer from Module1.wc or from the caller, and
 * disposal calls localDispose before the base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkStructuredGridSource : vtkSource
{
    /// <summary>
    /// Marshal.PtrToStringAnsi copies the name returned by vo into a managed string, yielding null
    /// if that pointer is zero.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkStructuredGridSource* arg0 = global::Module1.cdd((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// Wraps cde's pointer in a new object with bConst false; the pointer is not tested for zero,
    /// and each call returns a separate wrapper.
    /// </summary>
    public unsafe vtkStructuredGridSource NewInstance() {
        IntPtr instance = m_instance;
        global::vtkStructuredGridSource* arg0 = global::Module1.cdd((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkStructuredGridSource* ret = global::Module1.cde(arg0);
        result = new IntPtr(ret);
        return new vtkStructuredGridSource(result, false);
    }

    /// <summary>
    /// idx reaches cdf without any range check here, and the returned pointer is wrapped even if it
    /// is zero.
    /// </summary>
    public unsafe vtkStructuredGrid GetOutput(int idx) {
        IntPtr instance = m_instance;
        global::vtkStructuredGridSource* arg0 = global::Module1.cdd((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkStructuredGrid* ret = global::Module1.cdf(arg0, idx);
        result = new IntPtr(ret);
        return new vtkStructuredGrid(result, false);
    }

    /// <summary>
    /// Calls the cdf overload with no index; every call allocates a new vtkStructuredGrid wrapper.
    /// </summary>
    public unsafe vtkStructuredGrid GetOutput() {
        IntPtr instance = m_instance;
        global::vtkStructuredGridSource* arg0 = global::Module1.cdd((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkStructuredGrid* ret = global::Module1.cdf(arg0);
        result = new IntPtr(ret);
        return new vtkStructuredGrid(result, false);
    }

    /// <summary>
    /// The argument is converted through cck first, then this instance through cdd. Either null
    /// result throws, and cdg runs only when both are non-null.
    /// </summary>
    public unsafe void SetOutput(vtkStructuredGrid output) {
        IntPtr output_ptr;
        output_ptr = ((vtkObjectBase) output).GetNativePointer();
        global::vtkStructuredGrid* output_cast = global::Module1.cck((global::vtkObjectBase*) output_ptr.ToPointer());
        if (output_cast == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr instance = m_instance;
        global::vtkStructuredGridSource* arg0 = global::Module1.cdd((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.cdg(arg0, output_cast);
    }

    /// <summary>
    /// success is set only after SetNativePointer returns, so any earlier exception triggers
    /// Dispose(true) in finally before it propagates.
    /// </summary>
    public unsafe vtkStructuredGridSource()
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
    /// Forwards the flag to the base constructor without creating or storing a native pointer.
    /// </summary>
    public vtkStructuredGridSource([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts a supplied native pointer; NewInstance constructs its result this way.
    /// </summary>
    public vtkStructuredGridSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// On explicit disposal, base.Dispose runs in finally even if localDispose throws; when
    /// disposing is false, localDispose is skipped.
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

} // vtkStructuredGridSource

} // vtk
