/*
 * Wraps a native object that turns a data set into poly data and exposes its input. Each method
 * passes m_instance through Module1.aos, throws ApplicationException when that gives null, and
 * forwards to one Module1 call. Any pointer that comes back is wrapped in a fresh managed object.
 * A new instance gets its pointer from Module1.wc or adopts one passed in, and disposal runs
 * localDispose ahead of the base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkDataSetToPolyDataFilter : vtkPolyDataSource
{
    /// <summary>
    /// The native name is copied into a managed string by Marshal.PtrToStringAnsi, which returns
    /// null when vo gives a zero pointer.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkDataSetToPolyDataFilter* arg0 = global::Module1.aos((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// Wraps aot's result in a new object with bConst false; the pointer is not checked for zero.
    /// </summary>
    public unsafe vtkDataSetToPolyDataFilter NewInstance() {
        IntPtr instance = m_instance;
        global::vtkDataSetToPolyDataFilter* arg0 = global::Module1.aos((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSetToPolyDataFilter* ret = global::Module1.aot(arg0);
        result = new IntPtr(ret);
        return new vtkDataSetToPolyDataFilter(result, false);
    }

    /// <summary>
    /// The pointer from aou becomes a vtkDataSet wrapper even when it is zero, because no check is
    /// made here.
    /// </summary>
    public unsafe vtkDataSet GetInput() {
        IntPtr instance = m_instance;
        global::vtkDataSetToPolyDataFilter* arg0 = global::Module1.aos((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aou(arg0);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// success becomes true only after SetNativePointer returns, so any earlier throw makes the
    /// finally block dispose this object.
    /// </summary>
    public unsafe vtkDataSetToPolyDataFilter()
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
    /// Forwards the flag to the base constructor and creates no native object.
    /// </summary>
    public vtkDataSetToPolyDataFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer, as NewInstance does with aot's result.
    /// </summary>
    public vtkDataSetToPolyDataFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// base.Dispose sits in a finally block so it runs even if localDispose throws; the
    /// non-disposing path goes straight to base.Dispose.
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

} // vtkDataSetToPolyDataFilter

} // vtk
