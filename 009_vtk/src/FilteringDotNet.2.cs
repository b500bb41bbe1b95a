namespace vtk{
/// <summary>
/// Managed wrapper over a native object reached through the inherited m_instance pointer. Each
/// instance method first converts that pointer with Module1.bjc and throws ApplicationException if
/// the result is null, so a mismatched pointer fails before any further native call.
/// </summary>
public class vtkKdTreePointLocator : vtkAbstractPointLocator
  {
    public unsafe string GetClassName()
    {
      global::vtkKdTreePointLocator* tmp1;
      if((tmp1 = global::Module1.bjc((global::vtkObjectBase*)m_instance.ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr ptr_ret = new global::System.IntPtr(global::Module1.vo((global::vtkObjectBase*)tmp1));
      // PtrToStringAnsi copies the native characters, up to the first zero byte, into a new
      // managed string. A zero pointer yields null rather than an exception.
      return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr_ret));
    }
    public unsafe vtkKdTreePointLocator NewInstance()
    {
      global::vtkKdTreePointLocator* tmp1;
      if((tmp1 = global::Module1.bjc((global::vtkObjectBase*)m_instance.ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr ptr_ret = new global::System.IntPtr((void*)global::Module1.bjd(tmp1));
      // The new wrapper is built with bConst false, the same value SafeDownCast passes.
      return new vtkKdTreePointLocator(ptr_ret, false);
    }
    /// <summary>
    /// If o is null, the call to GetNativePointer throws NullReferenceException before any native
    /// call is made.
    /// </summary>
    public static unsafe vtkKdTreePointLocator SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp1;
      if((tmp1 = global::Module1.wj((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkKdTreePointLocator* tmp2;
      tmp2 = global::Module1.bjc((global::vtkObjectBase*)tmp1);
      global::System.IntPtr ptr_ret = new global::System.IntPtr(tmp2);
      return new vtkKdTreePointLocator(ptr_ret, false);
    }
    /// <summary>
    /// The base is built with false, and the native pointer is attached only afterwards through
    /// SetNativePointer.
    /// </summary>
    public unsafe vtkKdTreePointLocator() : base(false)
    {
      // The succeeded flag lets finally tell a normal exit from a thrown one without catching
      // anything. If bje or SetNativePointer throws, base.Dispose(true) runs and the exception
      // still reaches the caller.
      bool succeeded = false;
      try
      {
        global::System.IntPtr _tmp_intptr;
        _tmp_intptr = new global::System.IntPtr((void*)global::Module1.bje());
        this.SetNativePointer(_tmp_intptr);
        succeeded = true;
      }
      finally
      {
        if(!succeeded)
        {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Passes the flag straight to the base constructor and creates no native object here.
    /// </summary>
    public vtkKdTreePointLocator(bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Wraps a pointer that already exists, as NewInstance and SafeDownCast do. No conversion or
    /// null check happens in this constructor.
    /// </summary>
    public vtkKdTreePointLocator(global::System.IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    /// <summary>
    /// Both branches forward the value they tested, so this override acts exactly as
    /// base.Dispose(disposing) and adds no cleanup of its own.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if(disposing)
      {
        base.Dispose(true);
      }
      else
      {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk{
/// <summary>
/// Follows the same wrapper pattern as vtkKdTreePointLocator. Module1.bjf is the checked conversion
/// before each instance call, bjg supplies the object for NewInstance and bjh the one for the
/// constructor.
/// </summary>
public class vtkKochanekSpline : vtkSpline
  {
    public unsafe string GetClassName()
    {
      global::vtkKochanekSpline* tmp1;
      if((tmp1 = global::Module1.bjf((global::vtkObjectBase*)m_instance.ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr ptr_ret = new global::System.IntPtr(global::Module1.vo((global::vtkObjectBase*)tmp1));
      return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr_ret));
    }
    public unsafe vtkKochanekSpline NewInstance()
    {
      global::vtkKochanekSpline* tmp1;
      if((tmp1 = global::Module1.bjf((global::vtkObjectBase*)m_instance.ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr ptr_ret = new global::System.IntPtr((void*)global::Module1.bjg(tmp1));
      return new vtkKochanekSpline(ptr_ret, false);
    }
    /// <summary>
    /// Converts o in two steps: the wj result is checked for null and throws, then bjf is applied
    /// to it.
    /// </summary>
    public static unsafe vtkKochanekSpline SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp1;
      if((tmp1 = global::Module1.wj((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkKochanekSpline* tmp2;
      tmp2 = global::Module1.bjf((global::vtkObjectBase*)tmp1);
      global::System.IntPtr ptr_ret = new global::System.IntPtr(tmp2);
      return new vtkKochanekSpline(ptr_ret, false);
    }
    public unsafe vtkKochanekSpline() : base(false)
    {
      // As in the other constructors, a failure in bjh or SetNativePointer disposes the partly
      // built wrapper before the exception propagates.
      bool succeeded = false;
      try
      {
        global::System.IntPtr _tmp_intptr;
        _tmp_intptr = new global::System.IntPtr((void*)global::Module1.bjh());
        this.SetNativePointer(_tmp_intptr);
        succeeded = true;
      }
      finally
      {
        if(!succeeded)
        {
          base.Dispose(true);
        }
      }
    }
    public vtkKochanekSpline(bool donothing) : base(donothing)
    {
    }
    public vtkKochanekSpline(global::System.IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    /// <summary>
    /// Forwards disposing unchanged in both branches.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if(disposing)
      {
        base.Dispose(true);
      }
      else
      {
        base.Dispose(false);
      }
    }
  }
}
namespace vtk{
/// <summary>
/// Follows the same pattern again. Module1.bji is the checked conversion, bjj feeds NewInstance and
/// bjk feeds the constructor.
/// </summary>
public class vtkLine : vtkCell
  {
    public unsafe string GetClassName()
    {
      global::vtkLine* tmp1;
      if((tmp1 = global::Module1.bji((global::vtkObjectBase*)m_instance.ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr ptr_ret = new global::System.IntPtr(global::Module1.vo((global::vtkObjectBase*)tmp1));
      return (global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr_ret));
    }
    public unsafe vtkLine NewInstance()
    {
      global::vtkLine* tmp1;
      if((tmp1 = global::Module1.bji((global::vtkObjectBase*)m_instance.ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::System.IntPtr ptr_ret = new global::System.IntPtr((void*)global::Module1.bjj(tmp1));
      return new vtkLine(ptr_ret, false);
    }
    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. A null result from wj throws
    /// ApplicationException.
    /// </summary>
    public static unsafe vtkLine SafeDownCast(vtkObject o)
    {
      global::vtkObject* tmp1;
      if((tmp1 = global::Module1.wj((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer())) == null) throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkLine* tmp2;
      tmp2 = global::Module1.bji((global::vtkObjectBase*)tmp1);
      global::System.IntPtr ptr_ret = new global::System.IntPtr(tmp2);
      return new vtkLine(ptr_ret, false);
    }
    public unsafe vtkLine() : base(false)
    {
      // On success the flag skips disposal. On any exception from bjk or SetNativePointer, the
      // finally block releases the base object.
      bool succeeded = false;
      try
      {
        global::System.IntPtr _tmp_intptr;
        _tmp_intptr = new global::System.IntPtr((void*)global::Module1.bjk());
        this.SetNativePointer(_tmp_intptr);
        succeeded = true;
      }
      finally
      {
        if(!succeeded)
        {
          base.Dispose(true);
        }
      }
    }
    public vtkLine(bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Takes an existing native pointer without checking it, so callers are responsible for passing
    /// a matching one.
    /// </summary>
    public vtkLine(global::System.IntPtr native, bool bConst) : base(native, bConst)
    {
    }
    /// <summary>
    /// Both branches pass the tested flag through unchanged, so no extra cleanup happens for this
    /// class.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if(disposing)
      {
        base.Dispose(true);
      }
      else
      {
        base.Dispose(false);
      }
    }
  }
}
