/*
 * Wraps a native data-set reader and exposes its output as managed data-set objects. Each instance
 * method downcasts m_instance to the reader type and throws ApplicationException on a null result.
 * It then calls one Module1 entry point and wraps the returned pointer. GetOutput returns the
 * generic data-set type. Five further getters ask separate native entry points for poly data,
 * structured points, structured grid, unstructured grid or rectilinear grid output. Unlike the
 * other wrappers here, SafeDownCast returns null when the object is not a reader of this kind.
 */
namespace vtk
{
using System;
using System.Runtime.InteropServices;
public class vtkDataSetReader : vtkDataReader
{
    public string GetClassName()
    {
        unsafe {
        // m_instance is cast to vtkObjectBase for the downcast entry point. A null result means
        // the native object is not this reader type, and nothing further is called.
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // Reads the name through the base-class entry point applied to the downcast pointer.
        sbyte * method_result = Module1.vtkObjectBase_GetClassName_8((global::vtkObjectBase *)tempthis0);
        IntPtr result = new IntPtr(method_result);
        return Marshal.PtrToStringAnsi(result);
        }
    }

    public vtkDataSetReader NewInstance()
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // Each call yields a fresh managed wrapper, with bConst false, around whatever pointer the
        // native side returns.
        global::vtkDataSetReader* method_result = Module1.vtkDataSetReader_NewInstance_8(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSetReader(result, false);
        }
    }

    public static new vtkDataSetReader SafeDownCast(vtkObject o)
    {
        unsafe {
        // A null argument fails with NullReferenceException. Only the cast to vtkObject is checked
        // before the next cast; a failed cast to this class returns null.
        global::vtkObject * tempthis0 = Module1.vtkObject_SafeDownCast_2((global::vtkObjectBase *)o.GetNativePointer().ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkDataSetReader* method_result = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)tempthis0);
        if (method_result == (void *)0)
            return null;
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSetReader(result, false);
        }
    }

    public vtkDataSet GetOutput(int idx)
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // idx is forwarded unchanged with no bounds check here. The pointer comes back as the
        // generic data-set type whatever its concrete kind. Each call creates a new wrapper, so
        // two calls give two distinct managed objects.
        global::vtkDataSet* method_result = Module1.vtkDataSetReader_GetOutput_30(tempthis0, idx);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSet(result, false);
        }
    }

    public vtkDataSet GetOutput()
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // The parameterless overload goes to a separate native overload rather than passing a
        // default index from managed code.
        global::vtkDataSet* method_result = Module1.vtkDataSetReader_GetOutput_30(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkDataSet(result, false);
        }
    }

    public vtkPolyData GetPolyDataOutput()
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        // No type check happens on the managed side: the pointer from this native entry point is
        // wrapped directly as vtkPolyData. The typed getters below follow the same pattern, each
        // with its own entry point and wrapper type.
        global::vtkPolyData* method_result = Module1.vtkDataSetReader_GetPolyDataOutput_30(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkPolyData(result, false);
        }
    }

    public vtkStructuredPoints GetStructuredPointsOutput()
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkStructuredPoints* method_result = Module1.vtkDataSetReader_GetStructuredPointsOutput_30(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkStructuredPoints(result, false);
        }
    }

    public vtkStructuredGrid GetStructuredGridOutput()
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkStructuredGrid* method_result = Module1.vtkDataSetReader_GetStructuredGridOutput_30(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkStructuredGrid(result, false);
        }
    }

    public vtkUnstructuredGrid GetUnstructuredGridOutput()
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkUnstructuredGrid* method_result = Module1.vtkDataSetReader_GetUnstructuredGridOutput_30(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkUnstructuredGrid(result, false);
        }
    }

    public vtkRectilinearGrid GetRectilinearGridOutput()
    {
        unsafe {
        global::vtkDataSetReader* tempthis0 = Module1.vtkDataSetReader_SafeDownCast_2((global::vtkObjectBase *)m_instance.ToPointer());
        if (tempthis0 == (void *)0) 
            throw(new System.ApplicationException("Could not downcast pointer to native class."));
        global::vtkRectilinearGrid* method_result = Module1.vtkDataSetReader_GetRectilinearGridOutput_30(tempthis0);
        IntPtr result = new IntPtr(method_result);
        return new vtkRectilinearGrid(result, false);
        }
    }

    public vtkDataSetReader() : base(false)
    {
        unsafe {
        bool dispose = false;
        try {
            IntPtr native = new IntPtr(Module1.vtkDataSetReader_New_8());
            SetNativePointer(native);
            // dispose becomes true only after the native object is created and attached. If either
            // step throws, the finally block calls base.Dispose(true) and the exception still
            // propagates.
            dispose = true;
        } finally {
          if (!dispose) {
            base.Dispose(true);
          }
        }
        }
    }

    public vtkDataSetReader(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Attaches an existing native pointer. The output getters, NewInstance and SafeDownCast create
    /// their results with this constructor.
    /// </summary>
    public vtkDataSetReader(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void constructorhelper()
    {
    }

    protected override void Dispose(bool disposing)
    {
        // Both branches reach base.Dispose with the same flag. The disposing branch does so from a
        // finally block after an empty try.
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
