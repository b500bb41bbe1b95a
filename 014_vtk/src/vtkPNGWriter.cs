/*
 * Wraps a native PNG writer for managed use. Class-name lookup, new-instance creation and
 * down-casting each forward the stored native pointer to a native function. The constructor
 * creates the native object, and disposal defers to the base class.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;


public partial class vtkPNGWriter : vtkImageWriter
{
    public new string GetClassName()
    {
        IntPtr cls;
        vtkPNGWriter.vtkPNGWriter_GetClassName_0(m_instance, out cls);
        return Marshal.PtrToStringAnsi(cls);
    }

    public new vtkPNGWriter NewInstance()
    {
        IntPtr tmp;
        vtkPNGWriter.vtkPNGWriter_NewInstance_1(m_instance, out tmp);
        // The pointer from the native call becomes a new wrapper with bConst false.
        return new vtkPNGWriter(tmp, false);
    }

    public static new vtkPNGWriter SafeDownCast(vtkObject o)
    {
        IntPtr pRet;
        vtkPNGWriter.vtkPNGWriter_SafeDownCast_2(o.GetNativePointer(), out pRet);
        return new vtkPNGWriter(pRet, false);
    }
    public vtkPNGWriter() : base(false)
    {
        bool createdInstance = false;
        try
        {
            IntPtr pRet;
            // If creating the object or storing its pointer throws, createdInstance stays false
            // and Dispose runs.
            vtkPNGWriter.vtkPNGWriter_ctor_3(out pRet);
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

    public vtkPNGWriter(bool donothing) : base(donothing)
    {
    }

    public vtkPNGWriter(IntPtr native, bool bConst) : base(native, bConst)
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
                // The base Dispose is called in finally for the disposing path and directly
                // otherwise.
                base.Dispose(disposing);
            }
        }
        else
            base.Dispose(disposing);
    }
}
}
