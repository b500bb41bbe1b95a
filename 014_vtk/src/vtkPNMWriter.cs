/*
 * Wraps a native PNM writer, giving managed code its class name, new instances and down-casting.
 * Each method forwards the stored native pointer to a native function. The constructor creates the
 * native object, and disposal defers to the base class.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;


public partial class vtkPNMWriter : vtkImageWriter
{
    public new string GetClassName()
    {
        IntPtr cls;
        vtkPNMWriter.vtkPNMWriter_GetClassName_0(m_instance, out cls);
        return Marshal.PtrToStringAnsi(cls);
    }

    public new vtkPNMWriter NewInstance()
    {
        IntPtr tmp;
        vtkPNMWriter.vtkPNMWriter_NewInstance_1(m_instance, out tmp);
        return new vtkPNMWriter(tmp, false);
    }

    public static new vtkPNMWriter SafeDownCast(vtkObject o)
    {
        IntPtr pRet;
        vtkPNMWriter.vtkPNMWriter_SafeDownCast_2(o.GetNativePointer(), out pRet);
        // A null argument throws NullReferenceException before the native call; the result is
        // wrapped with bConst false.
        return new vtkPNMWriter(pRet, false);
    }
    public vtkPNMWriter() : base(false)
    {
        bool createdInstance = false;
        try
        {
            IntPtr pRet;
            // createdInstance stays false if creating the object or storing its pointer throws, so
            // the finally block disposes.
            vtkPNMWriter.vtkPNMWriter_ctor_3(out pRet);
            SetNativePointer(pRet);
            createdInstance = true;
        }
        finally
        {
            if (!createdInstance)
            // Make sure the native instance is released in
            // the case of a user exception.
                Dispose();
        }
    }

    public vtkPNMWriter(bool donothing) : base(donothing)
    {
    }

    public vtkPNMWriter(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void MarkAsDeleted()
    {
    }

    protected override void Dispose( bool disposing)
    {
        if (disposing)
        {
            try
            {
            }
            finally
            {
                // The base Dispose is placed in finally so it runs even if code put in the empty
                // try throws.
                base.Dispose(disposing);
            }
        }
        else
            base.Dispose(disposing);
    }
}
}
