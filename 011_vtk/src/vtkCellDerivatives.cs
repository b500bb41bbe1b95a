/*
 * Exposes a native object's vector and tensor mode setters, the matching string getters, and the
 * usual type helpers to managed code. Every method that starts from m_instance runs it through
 * Module1.vn and throws an ApplicationException when that gives zero, so no later native call sees
 * a zero pointer. The setters keep no managed copy of the mode they select. The string getters
 * take their text from native calls, so a setter's effect shows up only through those calls.
 * Construction follows the same pattern as the other wrappers: create, store with
 * SetNativePointer, and dispose on failure.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;

  public class vtkCellDerivatives : vtkDataSetAlgorithm
  {
    public unsafe string GetClassName()
    {
      global :: vtkCellDerivatives *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      // Casting to long and comparing with 0 is the null test. For example, a pointer of 0 gives
      // !(0 != 0), which is true, so the method throws.
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.qj ((global :: vtkObjectBase *)native);
      resultPtr = new IntPtr ((void *)result);
      // The native characters are copied into a managed string by PtrToStringAnsi, and a zero
      // result pointer would come back as null.
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    public unsafe vtkCellDerivatives NewInstance()
    {
      global :: vtkCellDerivatives *native;
      IntPtr resultPtr;
      global :: vtkCellDerivatives *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vo (native);
      resultPtr = new IntPtr ((void *)result);
      // A new managed object wraps the pointer from Module1.vo on every call; two calls give two
      // distinct wrappers.
      return (new vtkCellDerivatives (resultPtr, false));
    }
    /// <summary>
    /// A null o fails at the GetNativePointer call. Only the pointer returned by Module1.py is
    /// tested for zero; the value from Module1.vn is wrapped as it comes.
    /// </summary>
    public new static unsafe vtkCellDerivatives SafeDownCast(vtkObject o)
    {
      global :: vtkObject *nativeObject;
      IntPtr resultPtr;
      global :: vtkCellDerivatives *result;
      IntPtr objectPtr;

      objectPtr = o.GetNativePointer ();
      nativeObject = global :: Module1.py ((global :: vtkObjectBase *)objectPtr.ToPointer ());
      if (!(0 != (long)nativeObject))
      {
        throw (new ApplicationException
               ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vn ((global :: vtkObjectBase *)nativeObject);
      resultPtr = new IntPtr ((void *)result);
      return (new vtkCellDerivatives (resultPtr, false));
    }
    /// <summary>
    /// The three vector setters differ only in which Module1 function gets the checked pointer (vp,
    /// vq or vr); none takes an argument or returns anything.
    /// </summary>
    public unsafe void SetVectorModeToPassVectors()
    {
      global :: vtkCellDerivatives *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      global :: Module1.vp (native);
    }
    public unsafe void SetVectorModeToComputeGradient()
    {
      global :: vtkCellDerivatives *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      global :: Module1.vq (native);
    }
    public unsafe void SetVectorModeToComputeVorticity()
    {
      global :: vtkCellDerivatives *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      global :: Module1.vr (native);
    }
    /// <summary>
    /// Goes through the same zero check as the setters, then turns the char pointer from Module1.vw
    /// into a managed string.
    /// </summary>
    public unsafe string GetVectorModeAsString()
    {
      global :: vtkCellDerivatives *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vw (native);
      resultPtr = new IntPtr ((void *)result);
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    /// <summary>
    /// The three tensor setters mirror the vector ones, calling Module1.vs, vt or vu with the
    /// checked pointer.
    /// </summary>
    public unsafe void SetTensorModeToPassTensors()
    {
      global :: vtkCellDerivatives *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      global :: Module1.vs (native);
    }
    public unsafe void SetTensorModeToComputeGradient()
    {
      global :: vtkCellDerivatives *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      global :: Module1.vt (native);
    }
    public unsafe void SetTensorModeToComputeStrain()
    {
      global :: vtkCellDerivatives *native;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      global :: Module1.vu (native);
    }
    /// <summary>
    /// Like GetVectorModeAsString, but the text comes from Module1.vx.
    /// </summary>
    public unsafe string GetTensorModeAsString()
    {
      global :: vtkCellDerivatives *native;
      IntPtr resultPtr;
      sbyte *result;
      IntPtr instance;

      instance = (this).m_instance;
      native = global :: Module1.vn ((global :: vtkObjectBase *)instance.ToPointer ());
      if (!(0 != (long)native))
      {
        throw (new ApplicationException ("Could not downcast pointer to native class."));
      }
      result = global :: Module1.vx (native);
      resultPtr = new IntPtr ((void *)result);
      return (Marshal.PtrToStringAnsi (resultPtr));
    }
    /// <summary>
    /// If Module1.vv or SetNativePointer throws, created is still false and base.Dispose(true) runs
    /// in the finally block before the exception continues.
    /// </summary>
    public unsafe vtkCellDerivatives() : base(false) {  bool created = false;  try {  IntPtr instance = new IntPtr((void*)Module1.vv()); base.SetNativePointer(instance); created = true; } finally { if (!created) { base.Dispose(true); }} }
    /// <summary>
    /// Passes donothing straight to the base constructor; this body makes no Module1 call.
    /// </summary>
    public vtkCellDerivatives([MarshalAs(UnmanagedType.U1)] bool donothing) : base (donothing) {}
    /// <summary>
    /// NewInstance and SafeDownCast use this constructor to wrap a pointer that already exists.
    /// </summary>
    public vtkCellDerivatives(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base (native, bConst) {}
    /// <summary>
    /// Adds nothing to the base disposal; it only forwards the flag.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      base.Dispose (disposing);
    }
  }
}
