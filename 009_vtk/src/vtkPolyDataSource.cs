/*
 * Wraps a native poly-data source so managed callers can fetch or replace its output. Each method
 * converts m_instance through Module1.bsw and throws ApplicationException if the result is null.
 * It then calls one Module1 entry point and wraps any returned pointer in a fresh managed object.
 * SetOutput first converts its argument through wf and calls bsz only after both conversions
 * succeed. Construction takes a pointer from Module1.wc or one supplied by the caller, and
 * disposal runs localDispose before base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkPolyDataSource : vtkSource
{
    /// <summary>
    /// The name is copied by Marshal.PtrToStringAnsi, which stops at the first zero byte and
    /// returns null for a zero pointer from vo.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkPolyDataSource* arg0 = global::Module1.bsw((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// Each call wraps bsx's result in a new object with bConst false, without checking it for
    /// zero.
    /// </summary>
    public unsafe vtkPolyDataSource NewInstance() {
        IntPtr instance = m_instance;
        global::vtkPolyDataSource* arg0 = global::Module1.bsw((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkPolyDataSource* ret = global::Module1.bsx(arg0);
        result = new IntPtr(ret);
        return new vtkPolyDataSource(result, false);
    }

    /// <summary>
    /// bsy receives idx exactly as given; this method does no bounds check and wraps the returned
    /// pointer even if it is zero.
    /// </summary>
    public unsafe vtkPolyData GetOutput(int idx) {
        IntPtr instance = m_instance;
        global::vtkPolyDataSource* arg0 = global::Module1.bsw((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkPolyData* ret = global::Module1.bsy(arg0, idx);
        result = new IntPtr(ret);
        return new vtkPolyData(result, false);
    }

    /// <summary>
    /// Calls the bsy overload with no index, so two calls return two distinct vtkPolyData wrappers.
    /// </summary>
    public unsafe vtkPolyData GetOutput() {
        IntPtr instance = m_instance;
        global::vtkPolyDataSource* arg0 = global::Module1.bsw((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkPolyData* ret = global::Module1.bsy(arg0);
        result = new IntPtr(ret);
        return new vtkPolyData(result, false);
    }

    /// <summary>
    /// The output is converted through wf before this instance is checked. A failed conversion
    /// throws before bsz runs, so the native object is not changed.
    /// </summary>
    public unsafe void SetOutput(vtkPolyData output) {
        IntPtr output_ptr;
        output_ptr = ((vtkObjectBase) output).GetNativePointer();
        global::vtkPolyData* output_cast = global::Module1.wf((global::vtkObjectBase*) output_ptr.ToPointer());
        if (output_cast == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr instance = m_instance;
        global::vtkPolyDataSource* arg0 = global::Module1.bsw((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.bsz(arg0, output_cast);
    }

    /// <summary>
    /// A throw from wc or SetNativePointer leaves success false, so Dispose(true) runs and the
    /// exception still reaches the caller.
    /// </summary>
    public unsafe vtkPolyDataSource()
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
    /// Passes the flag to the base class and creates no native object.
    /// </summary>
    public vtkPolyDataSource([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer, as NewInstance does with bsx's result.
    /// </summary>
    public vtkPolyDataSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// base.Dispose is in a finally block and runs even if localDispose throws; when disposing is
    /// false, only the base call is made.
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

} // vtkPolyDataSource

} // vtk
