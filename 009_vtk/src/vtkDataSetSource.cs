/*
 * Gives managed code access to a native data-set source object. Every public method except the
 * constructors starts the same way: it reads m_instance and passes it through Module1.aog. A null
 * result from aog throws ApplicationException. Otherwise the method forwards to one Module1 call
 * and wraps any pointer that comes back in a new managed object. A new instance either gets its
 * native pointer from Module1.wc or adopts a pointer the caller supplies, and disposal runs
 * localDispose before the base cleanup.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkDataSetSource : vtkSource
{
    /// <summary>
    /// Marshal.PtrToStringAnsi copies the text at the pointer from Module1.vo into a managed
    /// string, reading up to the first zero byte; a zero pointer gives null rather than an
    /// exception.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkDataSetSource* arg0 = global::Module1.aog((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// The pointer from Module1.aoh goes into a new wrapper with bConst false and is not checked
    /// for zero. Each call therefore returns a distinct managed object.
    /// </summary>
    public unsafe vtkDataSetSource NewInstance() {
        IntPtr instance = m_instance;
        global::vtkDataSetSource* arg0 = global::Module1.aog((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSetSource* ret = global::Module1.aoh(arg0);
        result = new IntPtr(ret);
        return new vtkDataSetSource(result, false);
    }

    /// <summary>
    /// idx is handed to Module1.aoi as given, with no range check here, so an out-of-range index
    /// yields whatever aoi returns, wrapped like any other pointer.
    /// </summary>
    public unsafe vtkDataSet GetOutput(int idx) {
        IntPtr instance = m_instance;
        global::vtkDataSetSource* arg0 = global::Module1.aog((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aoi(arg0, idx);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// Calls the aoi overload that takes no index.
    /// </summary>
    public unsafe vtkDataSet GetOutput() {
        IntPtr instance = m_instance;
        global::vtkDataSetSource* arg0 = global::Module1.aog((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aoi(arg0);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// The argument is converted through vr before this instance goes through aog. A wrong argument
    /// type therefore throws first, and aoj is reached only when both results are non-null.
    /// </summary>
    public unsafe void SetOutput(vtkDataSet arg0) {
        IntPtr arg0_ptr;
        arg0_ptr = ((vtkObjectBase) arg0).GetNativePointer();
        global::vtkDataSet* arg0_cast = global::Module1.vr((global::vtkObjectBase*) arg0_ptr.ToPointer());
        if (arg0_cast == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr instance = m_instance;
        global::vtkDataSetSource* arg1 = global::Module1.aog((global::vtkObjectBase*) instance.ToPointer());
        if (arg1 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        global::Module1.aoj(arg1, arg0_cast);
    }

    /// <summary>
    /// If Module1.wc or SetNativePointer throws, success stays false and the finally block calls
    /// Dispose(true) on the partly built object. The original exception still propagates.
    /// </summary>
    public unsafe vtkDataSetSource()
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
    /// Passes the flag to the base constructor and sets no native pointer of its own.
    /// </summary>
    public vtkDataSetSource([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer; NewInstance and GetOutput build their results through
    /// this constructor.
    /// </summary>
    public vtkDataSetSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// When disposing is true, base.Dispose sits in a finally block, so it still runs if
    /// localDispose throws. When disposing is false, only base.Dispose runs.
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

} // vtkDataSetSource

} // vtk
