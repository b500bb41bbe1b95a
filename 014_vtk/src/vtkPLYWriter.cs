/*
 * Wraps a native PLY writer so managed code can choose the data byte order and one of several
 * color modes. Each setter is a parameterless native call on the stored pointer, so the chosen
 * setting is held only by the native object. Construction creates the native object, and disposal
 * defers to the base class.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;


public partial class vtkPLYWriter : vtkPolyDataWriter
{
    public new string GetClassName()
    {
        IntPtr cls;
        vtkPLYWriter.vtkPLYWriter_GetClassName_0(m_instance, out cls);
        return Marshal.PtrToStringAnsi(cls);
    }

    public new vtkPLYWriter NewInstance()
    {
        IntPtr tmp;
        vtkPLYWriter.vtkPLYWriter_NewInstance_1(m_instance, out tmp);
        return new vtkPLYWriter(tmp, false);
    }

    public static new vtkPLYWriter SafeDownCast(vtkObject o)
    {
        IntPtr pRet;
        vtkPLYWriter.vtkPLYWriter_SafeDownCast_2(o.GetNativePointer(), out pRet);
        return new vtkPLYWriter(pRet, false);
    }

    public void SetDataByteOrderToBigEndian()
    {
        // The byte order is chosen by calling one of two named methods, with no value passed from
        // managed code.
        vtkPLYWriter.vtkPLYWriter_SetDataByteOrderToBigEndian_3(m_instance);
    }

    public void SetDataByteOrderToLittleEndian()
    {
        vtkPLYWriter.vtkPLYWriter_SetDataByteOrderToLittleEndian_4(m_instance);
    }

    public void SetColorModeToDefault()
    {
        // Each color mode has its own method, and none takes an argument; the native object
        // records which one was called.
        vtkPLYWriter.vtkPLYWriter_SetColorModeToDefault_5(m_instance);
    }

    public void SetColorModeToUniformCellColor()
    {
        vtkPLYWriter.vtkPLYWriter_SetColorModeToUniformCellColor_6(m_instance);
    }

    public void SetColorModeToUniformPointColor()
    {
        vtkPLYWriter.vtkPLYWriter_SetColorModeToUniformPointColor_7(m_instance);
    }

    public void SetColorModeToUniformColor()
    {
        vtkPLYWriter.vtkPLYWriter_SetColorModeToUniformColor_8(m_instance);
    }

    public void SetColorModeToOff()
    {
        vtkPLYWriter.vtkPLYWriter_SetColorModeToOff_9(m_instance);
    }
    public vtkPLYWriter() : base(false)
    {
        bool createdInstance = false;
        try
        {
            IntPtr pRet;
            // The pointer is stored before createdInstance is set, so a failure in either call
            // sends the finally block to Dispose.
            vtkPLYWriter.vtkPLYWriter_ctor_10(out pRet);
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

    public vtkPLYWriter(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// This constructor wraps an existing native pointer without creating a new object, as
    /// NewInstance and SafeDownCast do.
    /// </summary>
    public vtkPLYWriter(IntPtr native, bool bConst) : base(native, bConst)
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
                // The base Dispose runs in finally, so it is reached even if code placed in the
                // empty try throws.
                base.Dispose(disposing);
            }
        }
        else
            base.Dispose(disposing);
    }
}
}
