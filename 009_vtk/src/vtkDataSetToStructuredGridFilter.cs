/*
 * Wraps a native object that turns a data set into a structured grid and exposes its input. Each
 * method converts m_instance with Module1.aov and throws ApplicationException if the result is
 * null. It then calls one Module1 function and wraps the returned pointer in a new managed object.
 * A new instance either takes its pointer from Module1.wc or adopts one given by the caller, and
 * disposal runs localDispose before the base class cleans up.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkDataSetToStructuredGridFilter : vtkStructuredGridSource
{
    /// <summary>
    /// The string at vo's pointer is copied by Marshal.PtrToStringAnsi up to the first zero byte; a
    /// zero pointer yields null.
    /// </summary>
    public unsafe string GetClassName() {
        IntPtr instance = m_instance;
        global::vtkDataSetToStructuredGridFilter* arg0 = global::Module1.aov((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        sbyte* ret = global::Module1.vo((global::vtkObjectBase*)arg0);
        result = new IntPtr(ret);
        return Marshal.PtrToStringAnsi(result);
    }

    /// <summary>
    /// Every call produces a separate wrapper, with bConst false, around aow's result; no zero
    /// check is made.
    /// </summary>
    public unsafe vtkDataSetToStructuredGridFilter NewInstance() {
        IntPtr instance = m_instance;
        global::vtkDataSetToStructuredGridFilter* arg0 = global::Module1.aov((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSetToStructuredGridFilter* ret = global::Module1.aow(arg0);
        result = new IntPtr(ret);
        return new vtkDataSetToStructuredGridFilter(result, false);
    }

    /// <summary>
    /// Wraps aox's pointer as a vtkDataSet without checking for zero, so an unset input returns a
    /// wrapper rather than null.
    /// </summary>
    public unsafe vtkDataSet GetInput() {
        IntPtr instance = m_instance;
        global::vtkDataSetToStructuredGridFilter* arg0 = global::Module1.aov((global::vtkObjectBase*) instance.ToPointer());
        if (arg0 == null) {
            throw new ApplicationException("Could not downcast pointer to native class.");
        }
        IntPtr result;
        global::vtkDataSet* ret = global::Module1.aox(arg0);
        result = new IntPtr(ret);
        return new vtkDataSet(result, false);
    }

    /// <summary>
    /// If anything in the try throws, success is still false and Dispose(true) releases the partial
    /// object before the exception leaves.
    /// </summary>
    public unsafe vtkDataSetToStructuredGridFilter()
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
    /// Hands the flag to the base class and sets no native pointer.
    /// </summary>
    public vtkDataSetToStructuredGridFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
        :base(donothing)
    {
    }

    /// <summary>
    /// Adopts a native pointer supplied by the caller; NewInstance builds its result this way.
    /// </summary>
    public vtkDataSetToStructuredGridFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
        : base( native, bConst )
    {
    }

    private void localDispose() {
    }

    /// <summary>
    /// localDispose runs only when disposing is true, and base.Dispose follows in finally even if
    /// localDispose throws.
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

} // vtkDataSetToStructuredGridFilter

} // vtk
