using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// The native-pointer accessors and reference counting that the wrappers of every kit reach
  /// through their common base.
  /// </summary>
  public partial class vtkObjectBase
  {
    /// <summary>
    /// Stores the pointer as given, zero included, with its const flag; a registering call also
    /// takes a native reference for the wrapper.
    /// </summary>
    public void SetNativePointer(IntPtr ptr, [MarshalAs(UnmanagedType.U1)] bool bConst, [MarshalAs(UnmanagedType.U1)] bool bRegister)
    {
      m_instance = ptr;
      m_const = bConst;
      m_finalizeDisposableObject = bRegister;
      RegisterWrapper();
      if (bRegister)
      {
        Register(null);
      }
    }

    public unsafe void Register(vtkObjectBase o)
    {
      Module1.vtkObjectBase_Register((global::vtkObjectBase*)m_instance.ToPointer(), o == null ? null : (global::vtkObjectBase*)o.m_instance.ToPointer());
    }

    public unsafe void UnRegister(vtkObjectBase o)
    {
      Module1.vtkObjectBase_UnRegister((global::vtkObjectBase*)m_instance.ToPointer(), o == null ? null : (global::vtkObjectBase*)o.m_instance.ToPointer());
    }

    /// <summary>
    /// True once the wrapper holds a native object.
    /// </summary>
    public bool GetCppThisFlag()
    {
      return m_instance != IntPtr.Zero;
    }

    public unsafe sbyte* GetCppThis()
    {
      return (sbyte*)m_instance.ToPointer();
    }

    public IntPtr GetCxxPtr()
    {
      return m_instance;
    }

    protected HandleRef swigCPtr
    {
      get { return new HandleRef(this, m_instance); }
    }

    /// <summary>
    /// A null wrapper passes a zero pointer.
    /// </summary>
    public static HandleRef getCPtr(vtkObjectBase obj)
    {
      return new HandleRef(obj, obj == null ? IntPtr.Zero : obj.m_instance);
    }

    public unsafe IntPtr GetVTKClassNamePtr()
    {
      return new IntPtr(Module1.wg((global::vtkObjectBase*)m_instance.ToPointer()));
    }

    public unsafe IntPtr NewInstancePtr()
    {
      global::vtkObject* native = Module1.xc((global::vtkObjectBase*)m_instance.ToPointer());
      if (0L == (nint)native)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new IntPtr(Module1.aze(native));
    }

    /// <summary>
    /// Hands the pointer on for a downcast to the named class; a zero pointer is reported rather
    /// than passed to native code.
    /// </summary>
    public static IntPtr vtkCheckInstancePtr(IntPtr ptr, string className)
    {
      if (IntPtr.Zero == ptr)
      {
        throw new ApplicationException($"Could not downcast null pointer to {className}.");
      }
      return ptr;
    }
  }
}
