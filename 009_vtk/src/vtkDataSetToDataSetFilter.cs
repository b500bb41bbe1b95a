/*
 * Extends the data-set source wrapper with input access for a filter object. Each method sends
 * m_instance through Module1.aok and throws ApplicationException if the result is null. It then
 * calls one Module1 entry point and wraps any returned pointer in a new managed object. SetInput
 * converts its argument through vr before checking this instance, so both native pointers are
 * valid when aom runs. Construction and disposal follow the base class: a pointer from Module1.wc
 * or one given by the caller, with localDispose run ahead of base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkDataSetToDataSetFilter : vtkDataSetSource
{
    /// <summary>
    /// Converts through aok instead of the base class's aog, so the call fails here if the native
    /// object does not pass that conversion. The name is copied by Marshal.PtrToStringAnsi, and a
    /// zero pointer from vo gives null.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkDataSetToDataSetFilter* arg0 = global::Module1.aok((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// Returns a new wrapper, with bConst false, around the pointer from Module1.aol. The pointer
    /// is not checked for zero.
    /// </summary>
    public unsafe vtkDataSetToDataSetFilter NewInstance() {
        IntPtr instance = m_instance;
        global::vtkDataSetToDataSetFilter* arg0 = global::Module1.aok((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSetToDataSetFilter* ret = global::Module1.aol(arg0);
        result = new IntPtr(ret);
        return new vtkDataSetToDataSetFilter(result, false);
    }

    /// <summary>
    /// The argument is converted through vr first. If that conversion yields null, the call throws
    /// before this instance is examined and aom is never called.
    /// </summary>
    public unsafe void SetInput(vtkDataSet input) {
        IntPtr input_ptr;
        input_ptr = ((vtkObjectBase) input).GetNativePointer();
        global::vtkDataSet* input_cast = global::Module1.vr((global::vtkObjectBase*) input_ptr.ToPointer());
        if (input_cast == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr instance = m_instance;
        global::vtkDataSetToDataSetFilter* arg0 = global::Module1.aok((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aom(arg0, input_cast);
    }

    /// <summary>
    /// Calls aon rather than the aoi used by the base class, with idx passed through unchanged and
    /// no range check on this side.
    /// </summary>
    public unsafe vtkDataSet GetOutput(int idx) {
        IntPtr instance = m_instance;
        global::vtkDataSetToDataSetFilter* arg0 = global::Module1.aok((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aon(arg0, idx);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// Calls the aon overload without an index; repeated calls give separate wrapper objects.
    /// </summary>
    public unsafe vtkDataSet GetOutput() {
        IntPtr instance = m_instance;
        global::vtkDataSetToDataSetFilter* arg0 = global::Module1.aok((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aon(arg0);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// Wraps whatever pointer Module1.aoo returns, without a null check, so a missing input can
    /// come back as a wrapper around a zero pointer.
    /// </summary>
    public unsafe vtkDataSet GetInput() {
        IntPtr instance = m_instance;
        global::vtkDataSetToDataSetFilter* arg0 = global::Module1.aok((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aoo(arg0);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// A failure inside the try leaves success false, so Dispose(true) cleans up before the
    /// exception leaves the constructor.
    /// </summary>
    public unsafe vtkDataSetToDataSetFilter()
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
    /// Forwards the flag to the base constructor without creating a native object.
    /// </summary>
    public vtkDataSetToDataSetFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts a native pointer that already exists, for example one returned by NewInstance.
    /// </summary>
    public vtkDataSetToDataSetFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// base.Dispose is in a finally block, so it runs even if localDispose throws. The
    /// non-disposing path calls only base.Dispose.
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

} // vtkDataSetToDataSetFilter

} // vtk
