/*
 * Wraps a native EnSight reader that is given a case file name. Through it, callers can query the
 * variables by index and type code and enumerate point and cell arrays by index. They can also
 * switch each array on or off by name through an int status and choose the byte order. Every
 * instance method downcasts m_instance to the reader type, throws ApplicationException when that
 * yields null, and forwards to one Module1 entry point. Names passed in are copied to unmanaged
 * ANSI memory only for the call, and char pointers returned are copied into managed strings.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;
public class vtkGenericEnSightReader : vtkMultiBlockDataSetAlgorithm
{
    public string GetClassName()
    {
        unsafe {
        // The downcast entry point expects a base-class pointer, hence the cast of m_instance to
        // vtkObjectBase. A null result ends the call with an exception before anything else runs.
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        sbyte * method_result = Module1.vtkObjectBase_GetClassName_8((global::vtkObjectBase *)tempthis0);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public vtkGenericEnSightReader NewInstance()
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The native object makes the new instance, which is wrapped below in a separate managed
        // object with bConst false.
        global::vtkGenericEnSightReader* method_result = Module1.vtkGenericEnSightReader_NewInstance_23(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkGenericEnSightReader(result, false);
        }
    }

    public static new vtkGenericEnSightReader SafeDownCast(vtkObject o)
    {
        unsafe {
        // A null o fails at GetNativePointer with NullReferenceException. Only the cast to
        // vtkObject is checked, and the result of the cast to this reader type is wrapped as
        // returned.
        global::vtkObject * tempthis0 = Module1.vtkObject_SafeDownCast_2((global::vtkObjectBase *)o.GetNativePointer().ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkGenericEnSightReader* method_result = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkGenericEnSightReader(result, false);
        }
    }

    public void SetCaseFileName(string fileName)
    {
        unsafe {
        // The file name is copied into a zero-terminated ANSI buffer on the unmanaged heap and
        // freed right after the native setter returns. The native side therefore sees the pointer
        // only during the call. A null fileName becomes a zero pointer.
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(fileName);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        Module1.vtkGenericEnSightReader_SetCaseFileName_14(tempthis0, tempstr0);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        Marshal.FreeHGlobal(ftempstr0);
        }
    }

    public int GetNumberOfVariables(int type)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // type is forwarded unchanged; no check is made here that it is a known code. The count is
        // returned as the native side computes it.
        int method_result = Module1.vtkGenericEnSightReader_GetNumberOfVariables_30(tempthis0, type);
        return method_result;
        }
    }

    public string GetDescription(int n, int type)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // n and type are forwarded unchanged. A null native pointer becomes null; otherwise the
        // text is copied, so later native changes do not affect the returned string.
        sbyte * method_result = Module1.vtkGenericEnSightReader_GetDescription_31(tempthis0, n, type);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public string GetDescription(int n)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The one-argument overload calls a separate native overload; the type is not defaulted on
        // the managed side.
        sbyte * method_result = Module1.vtkGenericEnSightReader_GetDescription_31(tempthis0, n);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public string GetComplexDescription(int n)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // Complex-variable descriptions come from their own entry point, indexed by n alone.
        sbyte * method_result = Module1.vtkGenericEnSightReader_GetComplexDescription_30(tempthis0, n);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public int GetVariableType(int n)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The int comes back untranslated; no managed enum maps it.
        int method_result = Module1.vtkGenericEnSightReader_GetVariableType_30(tempthis0, n);
        return method_result;
        }
    }

    public int GetComplexVariableType(int n)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // Same as GetVariableType, but through the entry point for complex variables.
        int method_result = Module1.vtkGenericEnSightReader_GetComplexVariableType_30(tempthis0, n);
        return method_result;
        }
    }

    public int DetermineEnSightVersion()
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The version value is returned as the native side reports it; this wrapper gives it no
        // meaning of its own.
        int method_result = Module1.vtkGenericEnSightReader_DetermineEnSightVersion_14(tempthis0);
        return method_result;
        }
    }

    public int GetNumberOfPointArrays()
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // Together with GetPointArrayName, this lets callers walk the point arrays by index. No
        // index range is enforced in managed code.
        int method_result = Module1.vtkGenericEnSightReader_GetNumberOfPointArrays_14(tempthis0);
        return method_result;
        }
    }

    public int GetNumberOfCellArrays()
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        int method_result = Module1.vtkGenericEnSightReader_GetNumberOfCellArrays_14(tempthis0);
        return method_result;
        }
    }

    public string GetPointArrayName(int index)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // index is forwarded unchanged. The name is copied into a managed string, and a null
        // native pointer gives null.
        sbyte * method_result = Module1.vtkGenericEnSightReader_GetPointArrayName_31(tempthis0, index);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public string GetCellArrayName(int index)
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        sbyte * method_result = Module1.vtkGenericEnSightReader_GetCellArrayName_31(tempthis0, index);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public int GetPointArrayStatus(string name)
    {
        unsafe {
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(name);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The name buffer is freed after the native call and before returning. The int result is
        // already held in method_result, so freeing the buffer does not affect it.
        int method_result = Module1.vtkGenericEnSightReader_GetPointArrayStatus_41(tempthis0, tempstr0);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        Marshal.FreeHGlobal(ftempstr0);
        return method_result;
        }
    }

    public int GetCellArrayStatus(string name)
    {
        unsafe {
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(name);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        int method_result = Module1.vtkGenericEnSightReader_GetCellArrayStatus_41(tempthis0, tempstr0);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        Marshal.FreeHGlobal(ftempstr0);
        return method_result;
        }
    }

    public void SetPointArrayStatus(string name, int status)
    {
        unsafe {
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(name);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // status is forwarded as an int with no managed check of its value. The name buffer is
        // freed once the native call returns.
        Module1.vtkGenericEnSightReader_SetPointArrayStatus_41(tempthis0, tempstr0, status);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        Marshal.FreeHGlobal(ftempstr0);
        }
    }

    public void SetCellArrayStatus(string name, int status)
    {
        unsafe {
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(name);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // Mirrors SetPointArrayStatus for cell arrays, with the same marshalling and freeing of
        // the name.
        Module1.vtkGenericEnSightReader_SetCellArrayStatus_41(tempthis0, tempstr0, status);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        Marshal.FreeHGlobal(ftempstr0);
        }
    }

    public void SetByteOrderToBigEndian()
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // Byte order is set only through these two fixed entry points; no numeric code is taken
        // from managed code.
        Module1.vtkGenericEnSightReader_SetByteOrderToBigEndian_14(tempthis0);
        }
    }

    public void SetByteOrderToLittleEndian()
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        Module1.vtkGenericEnSightReader_SetByteOrderToLittleEndian_14(tempthis0);
        }
    }

    public string GetByteOrderAsString()
    {
        unsafe {
        global::vtkGenericEnSightReader* tempthis0 = Module1.vtkGenericEnSightReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The native side reports the current byte order as text, which is copied here into a
        // managed string.
        sbyte * method_result = Module1.vtkGenericEnSightReader_GetByteOrderAsString_8(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public vtkGenericEnSightReader() : base(false)
    {
        unsafe {
        bool dispose = false;
        try {
            IntPtr native = new IntPtr(Module1.vtkGenericEnSightReader_New_23());
            SetNativePointer(native);
            // dispose turns true only after the native reader is created and SetNativePointer
            // succeeds. A failure in either step makes the finally block call base.Dispose(true)
            // before the exception propagates.
            dispose = true;
        } finally {
          if (!dispose) {
            base.Dispose(true);
          }
        }
        }
    }

    public vtkGenericEnSightReader(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer without creating a new object. NewInstance and SafeDownCast
    /// build their results with it.
    /// </summary>
    public vtkGenericEnSightReader(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void constructorhelper()
    {
    }

    protected override void Dispose(bool disposing)
    {
        if(disposing) {
            try {
                // constructorhelper runs inside the try, so base.Dispose in the finally block
                // still runs if it throws. The non-disposing path below skips it.
                constructorhelper();
            }
            finally {
                base.Dispose(disposing);
            }
        } else
            base.Dispose(disposing);
    }
}
}
