/*
 * Wraps a native PLOT3D reader so managed code can set its file, byte order and function choices
 * and read its grid count. Each method passes the instance's native pointer to a native function,
 * and the wrapper keeps no other state. The native object is created in the constructor. Strings
 * cross the boundary as ANSI copies in both directions.
 */
namespace vtk {
  using System;
  using System.Runtime.InteropServices;


public partial class vtkPLOT3DReader : vtkStructuredGridSource
{
    public new string GetClassName()
    {
        IntPtr cls;
        vtkPLOT3DReader.vtkPLOT3DReader_GetClassName_0(m_instance, out cls);
        // PtrToStringAnsi copies the native characters into a new managed string; a zero pointer
        // yields null.
        return Marshal.PtrToStringAnsi(cls);
    }

    public new vtkPLOT3DReader NewInstance()
    {
        IntPtr tmp;
        vtkPLOT3DReader.vtkPLOT3DReader_NewInstance_1(m_instance, out tmp);
        // The new wrapper is built with bConst false over whatever pointer the native call
        // returned.
        return new vtkPLOT3DReader(tmp, false);
    }

    public static new vtkPLOT3DReader SafeDownCast(vtkObject o)
    {
        IntPtr pRet;
        // A null argument throws NullReferenceException here, before any native call is made.
        vtkPLOT3DReader.vtkPLOT3DReader_SafeDownCast_2(o.GetNativePointer(), out pRet);
        return new vtkPLOT3DReader(pRet, false);
    }

    public void SetFileName(string name)
    {
        // The unmanaged ANSI copy exists only for the native call and is freed right after it, so
        // the native side must keep its own copy; a null name becomes a zero pointer.
        IntPtr nativeName = Marshal.StringToHGlobalAnsi(name);
        vtkPLOT3DReader.vtkPLOT3DReader_SetFileName_3(m_instance, nativeName);
        Marshal.FreeHGlobal(nativeName);
    }

    public string GetFileName()
    {
        IntPtr name;
        vtkPLOT3DReader.vtkPLOT3DReader_GetFileName_4(m_instance, out name);
        // As with the class name, the returned text is copied into a managed string.
        return Marshal.PtrToStringAnsi(name);
    }

    public int GetNumberOfGrids()
    {
        return vtkPLOT3DReader.vtkPLOT3DReader_GetNumberOfGrids_5(m_instance);
    }

    public void SetOutput(int idx, vtkStructuredGrid output)
    {
        // The output's own native pointer is passed, so a null output throws before the call.
        vtkPLOT3DReader.vtkPLOT3DReader_SetOutput_6(m_instance, idx, output.GetNativePointer());
    }

    public void SetByteOrderToBigEndian()
    {
        vtkPLOT3DReader.vtkPLOT3DReader_SetByteOrderToBigEndian_7(m_instance);
    }

    public void SetByteOrderToLittleEndian()
    {
        vtkPLOT3DReader.vtkPLOT3DReader_SetByteOrderToLittleEndian_8(m_instance);
    }

    public string GetByteOrderAsString()
    {
        IntPtr order;
        vtkPLOT3DReader.vtkPLOT3DReader_GetByteOrderAsString_9(m_instance, out order);
        return Marshal.PtrToStringAnsi(order);
    }

    public void SetScalarFunctionNumber(int num)
    {
        vtkPLOT3DReader.vtkPLOT3DReader_SetScalarFunctionNumber_10(m_instance, num);
    }

    public void SetVectorFunctionNumber(int num)
    {
        vtkPLOT3DReader.vtkPLOT3DReader_SetVectorFunctionNumber_11(m_instance, num);
    }

    public void AddFunction(int functionNumber)
    {
        vtkPLOT3DReader.vtkPLOT3DReader_AddFunction_12(m_instance, functionNumber);
    }

    public void RemoveFunction(int arg0)
    {
        vtkPLOT3DReader.vtkPLOT3DReader_RemoveFunction_13(m_instance, arg0);
    }

    public void RemoveAllFunctions()
    {
        vtkPLOT3DReader.vtkPLOT3DReader_RemoveAllFunctions_14(m_instance);
    }
    public vtkPLOT3DReader() : base(false)
    {
        bool createdInstance = false;
        try
        {
            IntPtr pRet;
            // createdInstance turns true only after SetNativePointer returns, so a throw from
            // either call leads to Dispose in the finally block.
            vtkPLOT3DReader.vtkPLOT3DReader_ctor_15(out pRet);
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

    public vtkPLOT3DReader(bool donothing) : base(donothing)
    {
    }

    public vtkPLOT3DReader(IntPtr native, bool bConst) : base(native, bConst)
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
                // Putting the base call in finally keeps it running even if code placed in the
                // empty try throws.
                base.Dispose(disposing);
            }
        }
        else
            base.Dispose(disposing);
    }
}
}
