/*
 * Wraps a native vtkCutMaterial object in the same pattern as the other wrappers here. Every
 * instance member runs m_instance through Module1.ko and throws ApplicationException on a zero
 * result before calling native code. NewInstance and SafeDownCast return new managed wrappers
 * around native pointers.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkCutMaterial : vtkPolyDataAlgorithm
  {
    /// <summary>
    /// Returns the native class name through the shared Module1.ie call, after the Module1.ko check
    /// on m_instance.
    /// </summary>
    public string GetClassName()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkCutMaterial* tempMarshalDerToNat = Module1.ko(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        sbyte* tempothermarshal2_tempReturn = Module1.ie(
                (global::vtkObjectBase*) tempMarshalDerToNat);
        tempReturn = new IntPtr(tempothermarshal2_tempReturn);
      }

      return Marshal.PtrToStringAnsi(tempReturn);    }
    /// <summary>
    /// Each call returns a new managed wrapper object, built with false as the second constructor
    /// argument.
    /// </summary>
    public vtkCutMaterial NewInstance()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkCutMaterial* tempMarshalDerToNat = Module1.ko(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkCutMaterial* tempReturn2 = Module1.kp(tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkCutMaterial ret = new vtkCutMaterial(tempReturn, false);

      return ret;    }
    /// <summary>
    /// A null o throws NullReferenceException before any native call. Only the first Module1
    /// result, from Module1.hu, is checked for zero.
    /// </summary>
    public new static vtkCutMaterial SafeDownCast(vtkObject o)
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkObject* tempMarshalDerToNat = Module1.hu(
                (global::vtkObjectBase*) o.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkCutMaterial* tempReturn2 = Module1.ko(
                (global::vtkObjectBase*) tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkCutMaterial ret = new vtkCutMaterial(tempReturn, false);

      return ret;    }
    /// <summary>
    /// If Module1.kq or SetNativePointer throws, created stays false and the finally block disposes
    /// the partly built wrapper.
    /// </summary>
    public vtkCutMaterial()
        :base(false)
    {
      bool created = false;
      try
      {
        IntPtr tempReturn;
        unsafe
        {
          global::vtkCutMaterial* tempReturn2 = Module1.kq();
          tempReturn = new IntPtr(tempReturn2);
        }
        base.SetNativePointer(tempReturn);
        created = true;
      }
      finally
      {
        if(!created)
        {
          base.Dispose(true); // Have C# release peer if construct failed.
        }
      }
    }
    protected override void Dispose([MarshalAs(UnmanagedType.I1)] 
                                     bool disposing)
    {
      if(disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
      else
      {
        base.Dispose(disposing);
      };
    }
    public vtkCutMaterial(bool donothing)
        :base(donothing)
    {
    }
    /// <summary>
    /// Used by NewInstance and SafeDownCast to wrap a pointer returned from native code, always
    /// with false.
    /// </summary>
    public vtkCutMaterial(IntPtr native, bool bConst)
        :base(native, bConst)
    {
    }
    private void LateBoundOverride()
    {
    }
  }
}
