/*
 * Wraps a native data-object writer so managed code can set and read its file name, header, file
 * type and field-data name. Every instance method follows one path. It downcasts the native
 * pointer stored in m_instance to the writer type and throws ApplicationException if that yields
 * null. It then calls one entry point on Module1 and converts the result. String arguments are
 * copied into unmanaged ANSI memory for the length of the call and freed afterwards. Char pointers
 * coming back are copied into new managed strings, and object pointers are wrapped in new managed
 * objects.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;
public class vtkDataObjectWriter : vtkWriter
{
    public string GetClassName()
    {
        unsafe {
        // The downcast entry point takes a base-class pointer, so m_instance is cast to
        // vtkObjectBase first. A null result means the native object is not this writer type, and
        // the method throws before making any native call.
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The name is read through the generic base-class entry point applied to the downcast
        // pointer, not through an entry point specific to this writer.
        sbyte * method_result = Module1.vtkObjectBase_GetClassName_8((global::vtkObjectBase *)tempthis0);
        IntPtr result = new IntPtr(method_result);
        // PtrToStringAnsi copies bytes up to the first zero into a new managed string, so the
        // result no longer depends on the native buffer. A null native pointer gives null.
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public vtkDataObjectWriter NewInstance()
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The native object creates the new instance. The wrapper built below is a separate
        // managed object from this one, with bConst set to false.
        global::vtkDataObjectWriter* method_result = Module1.vtkDataObjectWriter_NewInstance_8(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataObjectWriter(result, false);
        }
    }

    public static new vtkDataObjectWriter SafeDownCast(vtkObject o)
    {
        unsafe {
        // GetNativePointer is called on o directly, so passing null raises NullReferenceException.
        // The argument is cast to vtkObject first and only then to this writer type, and only the
        // first cast is checked here.
        global::vtkObject * tempthis0 = Module1.vtkObject_SafeDownCast_2((global::vtkObjectBase *)o.GetNativePointer().ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkDataObjectWriter* method_result = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataObjectWriter(result, false);
        }
    }

    public void SetFileName(string filename)
    {
        unsafe {
        // The managed string is copied into a zero-terminated ANSI buffer on the unmanaged heap. A
        // null filename gives a zero pointer, and that zero pointer is what the native setter
        // receives.
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(filename);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        Module1.vtkDataObjectWriter_SetFileName_14(tempthis0, tempstr0);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        // The buffer is released right after the native call returns, so the native side can use
        // the pointer only during that call. ftempstr0 holds the same address as temp0.
        Marshal.FreeHGlobal(ftempstr0);
        }
    }

    public string GetFileName()
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        sbyte * method_result = Module1.vtkDataObjectWriter_GetFileName_8(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public void SetHeader(string header)
    {
        unsafe {
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(header);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        Module1.vtkDataObjectWriter_SetHeader_14(tempthis0, tempstr0);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        Marshal.FreeHGlobal(ftempstr0);
        }
    }

    public string GetHeader()
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        sbyte * method_result = Module1.vtkDataObjectWriter_GetHeader_8(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public void SetFileType(int type)
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The type code is forwarded unchanged. No range check is made on the managed side, so any
        // int reaches the native setter.
        Module1.vtkDataObjectWriter_SetFileType_14(tempthis0, type);
        }
    }

    public int GetFileType()
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        int method_result = Module1.vtkDataObjectWriter_GetFileType_14(tempthis0);
        return method_result;
        }
    }

    public void SetFileTypeToASCII()
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // This uses a dedicated native entry point rather than SetFileType with a code, so callers
        // need no numeric constant. GetFileType afterwards returns whatever code the native side
        // stored.
        Module1.vtkDataObjectWriter_SetFileTypeToASCII_14(tempthis0);
        }
    }

    public void SetFileTypeToBinary()
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        Module1.vtkDataObjectWriter_SetFileTypeToBinary_14(tempthis0);
        }
    }

    public void SetFieldDataName(string fieldname)
    {
        unsafe {
        IntPtr temp0 = Marshal.StringToHGlobalAnsi(fieldname);
        sbyte * tempstr0 = (sbyte *)temp0.ToPointer();
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        Module1.vtkDataObjectWriter_SetFieldDataName_14(tempthis0, tempstr0);
        IntPtr ftempstr0 = new IntPtr(tempstr0);
        Marshal.FreeHGlobal(ftempstr0);
        }
    }

    public string GetFieldDataName()
    {
        unsafe {
        global::vtkDataObjectWriter* tempthis0 = Module1.vtkDataObjectWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        sbyte * method_result = Module1.vtkDataObjectWriter_GetFieldDataName_8(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public vtkDataObjectWriter() : base(false)
    {
        unsafe {
        bool dispose = false;
        try {
            // The native object is created first and only then attached to this wrapper through
            // SetNativePointer.
            IntPtr native = new IntPtr(Module1.vtkDataObjectWriter_New_8());
            SetNativePointer(native);
            // This flag is set only after SetNativePointer returns. If creation or attachment
            // throws, it stays false, and the finally block below runs base.Dispose(true) before
            // the exception propagates.
            dispose = true;
        } finally {
          if (!dispose) {
            base.Dispose(true);
          }
        }
        }
    }

    public vtkDataObjectWriter(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer without creating a new object. NewInstance and SafeDownCast
    /// build their results through this constructor.
    /// </summary>
    public vtkDataObjectWriter(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void constructorhelper()
    {
    }

    protected override void Dispose(bool disposing)
    {
        // Both branches end in base.Dispose with the same flag. In the disposing branch, that call
        // sits in a finally block after an empty try.
        if(disposing) {
            try {            }
            finally {
                base.Dispose(disposing);
            }
        } else
            base.Dispose(disposing);
    }
}
}
