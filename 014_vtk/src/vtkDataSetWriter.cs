/*
 * Wraps a native data-set writer and gives read access to the data set it holds as input. Each
 * instance method downcasts m_instance, throws ApplicationException if that fails, forwards to a
 * Module1 entry point and wraps the pointer returned. The constructors either create the native
 * object or attach an existing one.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;
public class vtkDataSetWriter : vtkDataWriter
{
    public string GetClassName()
    {
        unsafe {
        global::vtkDataSetWriter* tempthis0 = Module1.vtkDataSetWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The name comes from the base-class entry point applied to the downcast pointer.
        sbyte * method_result = Module1.vtkObjectBase_GetClassName_8((global::vtkObjectBase *)tempthis0);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public vtkDataSetWriter NewInstance()
    {
        unsafe {
        global::vtkDataSetWriter* tempthis0 = Module1.vtkDataSetWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkDataSetWriter* method_result = Module1.vtkDataSetWriter_NewInstance_8(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSetWriter(result, false);
        }
    }

    public static new vtkDataSetWriter SafeDownCast(vtkObject o)
    {
        unsafe {
        // Passing null for o raises NullReferenceException at GetNativePointer. Only the first
        // cast, to vtkObject, is checked; the second cast's result is wrapped as it comes back.
        global::vtkObject * tempthis0 = Module1.vtkObject_SafeDownCast_2((global::vtkObjectBase *)o.GetNativePointer().ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkDataSetWriter* method_result = Module1.vtkDataSetWriter_SafeDownCast_2((global::vtkObjectBase *)tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSetWriter(result, false);
        }
    }

    public vtkDataSet GetInput(int port)
    {
        unsafe {
        global::vtkDataSetWriter* tempthis0 = Module1.vtkDataSetWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // port is forwarded unchanged. The input comes back typed as the generic data set, in a
        // new wrapper on each call.
        global::vtkDataSet* method_result = Module1.vtkDataSetWriter_GetInput_31(tempthis0, port);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSet(result, false);
        }
    }

    public vtkDataSet GetInput()
    {
        unsafe {
        global::vtkDataSetWriter* tempthis0 = Module1.vtkDataSetWriter_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The parameterless overload calls its own native overload instead of supplying a default
        // port here.
        global::vtkDataSet* method_result = Module1.vtkDataSetWriter_GetInput_31(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSet(result, false);
        }
    }

    public vtkDataSetWriter() : base(false)
    {
        unsafe {
        bool dispose = false;
        try {
            IntPtr native = new IntPtr(Module1.vtkDataSetWriter_New_8());
            SetNativePointer(native);
            // This flag is set only once the native object exists and is attached. Otherwise the
            // finally block disposes the base before the exception propagates.
            dispose = true;
        } finally {
          if (!dispose) {
            base.Dispose(true);
          }
        }
        }
    }

    public vtkDataSetWriter(bool donothing) : base(donothing)
    {
    }

    public vtkDataSetWriter(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void constructorhelper()
    {
    }

    protected override void Dispose(bool disposing)
    {
        // Both branches end in base.Dispose(disposing); the disposing one calls it from a finally
        // block.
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
