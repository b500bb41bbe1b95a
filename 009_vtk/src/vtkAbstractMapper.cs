/*
 * Managed wrapper over a native mapper object that is reached through the inherited m_instance
 * pointer. Each instance method first passes m_instance through Module1.vtkAbstractMapper0 and
 * throws ApplicationException if that yields null, then forwards to the matching Module1 function.
 * Object arguments, such as a plane, a plane set or another mapper, are resolved the same way
 * before the instance itself. A bad argument is therefore reported before the instance is checked.
 * Construction either allocates a native object, adopts an existing pointer or leaves the choice
 * to the base, and cleanup is forwarded to vtkAlgorithm.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkAbstractMapper : vtkAlgorithm
  {
    
    /// <summary>
    /// Not marked override, so the static type of the reference decides whether this method or
    /// vtkAlgorithm.GetClassName runs. Marshal.PtrToStringAnsi copies the native characters into a
    /// new managed string.
    /// </summary>
    public unsafe string GetClassName()
    {      
      global::vtkAbstractMapper* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAbstractMapper0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* __retval = Module1.GetClassName((global::vtkObjectBase*)_Ret);
      return Marshal.PtrToStringAnsi(new IntPtr(__retval));
    }
    
    /// <summary>
    /// The pointer from Module1.NewInstance is wrapped through the (IntPtr, bool) constructor with
    /// bConst false, without a null check.
    /// </summary>
    public unsafe vtkAbstractMapper NewInstance()
    {      
      global::vtkAbstractMapper* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAbstractMapper0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkAbstractMapper* __retval = Module1.NewInstance(_Ret);
      return new vtkAbstractMapper(new IntPtr(__retval), false);
    }
    
    public unsafe void AddClippingPlane(vtkPlane plane)
    {      
      global::vtkAbstractMapper* _Ret;
      // A null plane throws NullReferenceException here. The plane passes through
      // Module1.vtkPlane2 before the instance is resolved.
      global::vtkObjectBase* _1 = (global::vtkObjectBase*)plane.GetNativePointer().ToPointer();
      global::vtkPlane* _R1 = Module1.vtkPlane2(_1);
      if (_R1 == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkObjectBase* _R2 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAbstractMapper0(_R2);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.AddClippingPlane(_Ret, _R1);
      
    }
    
    public unsafe void RemoveClippingPlane(vtkPlane plane)
    {      
      global::vtkAbstractMapper* _Ret;
      global::vtkObjectBase* _1 = (global::vtkObjectBase*)plane.GetNativePointer().ToPointer();
      global::vtkPlane* _R1 = Module1.vtkPlane2(_1);
      if (_R1 == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkObjectBase* _R2 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAbstractMapper0(_R2);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.RemoveClippingPlane(_Ret, _R1);
      
    }
    
    public unsafe void RemoveAllClippingPlanes()
    {
      global::vtkAbstractMapper* _Ret;
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAbstractMapper0(_R1);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.RemoveAllClippingPlanes(_Ret);
      
    }
    
    public unsafe void SetClippingPlanes(vtkPlanes planes)
    {      
      global::vtkAbstractMapper* _Ret;
      // planes is a vtkPlanes set and is resolved through Module1.vtkPlanes1, not the single-plane
      // path.
      global::vtkObjectBase* _1 = (global::vtkObjectBase*)planes.GetNativePointer().ToPointer();
      global::vtkPlanes* _R1 = Module1.vtkPlanes1(_1);
      if (_R1 == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkObjectBase* _R2 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAbstractMapper0(_R2);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.SetClippingPlanes(_Ret, _R1);
      
    }
    
    public unsafe void ShallowCopy(vtkAbstractMapper m)
    {      
      global::vtkAbstractMapper* _Ret;
      // The source mapper must pass the same Module1.vtkAbstractMapper0 check as this instance.
      // Module1.ShallowCopy gets this instance first and m second.
      global::vtkObjectBase* _R1 = (global::vtkObjectBase*)m.GetNativePointer().ToPointer();
      global::vtkAbstractMapper* _R2 = Module1.vtkAbstractMapper0(_R1);
      if (_R2 == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkObjectBase* _R3 = (global::vtkObjectBase*)m_instance.ToPointer();
      _Ret = Module1.vtkAbstractMapper0(_R3);
      if (_Ret == null)
      {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.ShallowCopy(_Ret, _R2);
      
    }
    
    /// <summary>
    /// Passing false to the base keeps it from building a native object, so the one from
    /// Module1.AbstractClassNew is used instead.
    /// </summary>
    public unsafe vtkAbstractMapper() : base(false)
    {
      bool _ok = false;
      try
      {
        IntPtr native = new IntPtr((void*)Module1.AbstractClassNew());
        base.SetNativePointer(native);
        _ok = true;
      }
      finally
      {
        // _ok stays false only if AbstractClassNew or SetNativePointer threw. In that case the
        // half-built wrapper is disposed before the exception leaves the constructor.
        if (!_ok)
        {
          base.Dispose(true);
        }
      }
    }
    
    public vtkAbstractMapper([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    /// <summary>
    /// Adopts an existing native pointer and passes bConst to the base unchanged. Every wrapper
    /// built in this class passes false.
    /// </summary>
    public vtkAbstractMapper(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void Dispose_m_instance()
    {
    }
    
    /// <summary>
    /// With disposing true, base.Dispose(true) sits in finally, so base cleanup runs even if work
    /// added to the try block throws. With false, the call goes straight to the base.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(false);
      }
    }
  }
}
