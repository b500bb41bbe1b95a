/*
 * Wraps a native minimizer object in a managed class. Each public method reads the inherited
 * m_instance pointer and passes it through Module1.xd. If that yields zero, the method throws
 * ApplicationException; otherwise it forwards its arguments to a single Module1 function and
 * returns that function's result. Parameters can be addressed either by integer index or by name,
 * and the name overloads copy the string into unmanaged ANSI memory for the length of the native
 * call. An instance either takes the pointer returned by Module1.xk at construction or adopts a
 * pointer handed in, and disposal defers to vtkObject.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

unsafe public class vtkAmoebaMinimizer : vtk.vtkObject
{
  #region Methods

  /// <summary>
  /// The class name comes from Module1.wg on the base-typed pointer. Marshal.PtrToStringAnsi copies
  /// it into a managed string and yields null if the native side returns a zero pointer.
  /// </summary>
  public new string GetClassName()
  {
    global::vtkAmoebaMinimizer* native;
    sbyte* retTemp;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    // The doubled negation is only a zero test: the method throws when Module1.xd returned
    // IntPtr.Zero, before any other native call is made.
    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = Module1.wg((global::vtkObjectBase*) native);

    return Marshal.PtrToStringAnsi((IntPtr)retTemp);
  }

  /// <summary>
  /// Returns a new managed wrapper around the pointer that Module1.xe gives for this object, with
  /// false passed as the constructor's bConst argument.
  /// </summary>
  public new vtkAmoebaMinimizer NewInstance()
  {
    global::vtkAmoebaMinimizer* native;
    IntPtr retTemp;
    vtkAmoebaMinimizer ret;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = (IntPtr) Module1.xe(native);
    ret = new vtkAmoebaMinimizer(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// Two checks run in order. The pointer from o must pass Module1.xc or an ApplicationException is
  /// thrown, and only then does the second step decide between a wrapper and null. o must not be
  /// null, since GetNativePointer is called on it directly.
  /// </summary>
  public static vtkAmoebaMinimizer SafeDownCast(vtkObject o)
  {
    global::vtkObject* native_o;
    global::vtkAmoebaMinimizer* native;
    IntPtr retTemp;
    vtkAmoebaMinimizer ret;
    
    IntPtr native_o_this = o.GetNativePointer();

    native_o = Module1.xc((global::vtkObjectBase*) native_o_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_o)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // A null result from this second cast means a mismatched type, which yields null rather than
    // an exception.
    native = Module1.xd((global::vtkObjectBase*) native_o);

    if (IntPtr.Zero == ((IntPtr) native))
    {
      return null;
    }

    retTemp = (IntPtr) native;
    ret = new vtkAmoebaMinimizer(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// Index-based setter: i and value go to Module1.xl as given, with no range check in managed
  /// code.
  /// </summary>
  public void SetParameterValue(Int32 i, double value)
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xl(native, i, value);
  }
  
  /// <summary>
  /// Name-based overload of the setter. The name is copied into an unmanaged ANSI buffer before the
  /// guard, so native_name stays valid throughout the Module1.xl call.
  /// </summary>
  public void SetParameterValue(string name, double value)
  {
    global::vtkAmoebaMinimizer* native;
    SByte* native_name;
    IntPtr native_name_ptr;
    
    // Marshal.StringToHGlobalAnsi returns IntPtr.Zero for a null name, so a null name reaches the
    // native call as a zero pointer, and FreeHGlobal then does nothing.
    native_name_ptr = Marshal.StringToHGlobalAnsi(name);
    native_name = (SByte*)native_name_ptr.ToPointer();

    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xl(native, native_name, value);
    // The free must follow the native call; freeing any earlier would leave native_name pointing
    // at released memory while Module1.xl reads it.
    Marshal.FreeHGlobal(native_name_ptr);
  }

  /// <summary>
  /// Same index addressing as SetParameterValue(Int32, double), but the value is forwarded to
  /// Module1.xm.
  /// </summary>
  public void SetParameterScale(Int32 i, double scale)
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xm(native, i, scale);
  }
  
  /// <summary>
  /// Same allocate, call, free sequence as the name-based value setter, with Module1.xm as the
  /// target.
  /// </summary>
  public void SetParameterScale(string name, double scale)
  {
    global::vtkAmoebaMinimizer* native;
    SByte* native_name;
    IntPtr native_name_ptr;
    
    native_name_ptr = Marshal.StringToHGlobalAnsi(name);
    native_name = (SByte*)native_name_ptr.ToPointer();

    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xm(native, native_name, scale);
    Marshal.FreeHGlobal(native_name_ptr);
  }

  /// <summary>
  /// Returns whatever double Module1.xf produces for index i; i is not validated in managed code.
  /// </summary>
  public double GetParameterScale(Int32 i)
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.xf(native, i);
  }
  
  /// <summary>
  /// The result is held in _ret_val_ so the ANSI buffer can be freed after Module1.xf returns but
  /// before the value is handed back.
  /// </summary>
  public double GetParameterScale(string name)
  {
    global::vtkAmoebaMinimizer* native;
    SByte* native_name;
    IntPtr native_name_ptr;
    double _ret_val_;
    
    native_name_ptr = Marshal.StringToHGlobalAnsi(name);
    native_name = (SByte*)native_name_ptr.ToPointer();

    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    _ret_val_ = Module1.xf(native, native_name);
    Marshal.FreeHGlobal(native_name_ptr);
    
    return _ret_val_;
  }

  /// <summary>
  /// Reads through Module1.xg by index. The name overload below uses the same buffer handling as
  /// GetParameterScale(string).
  /// </summary>
  public double GetParameterValue(Int32 i)
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.xg(native, i);
  }
  
  public double GetParameterValue(string name)
  {
    global::vtkAmoebaMinimizer* native;
    SByte* native_name;
    IntPtr native_name_ptr;
    double _ret_val_;
    
    native_name_ptr = Marshal.StringToHGlobalAnsi(name);
    native_name = (SByte*)native_name_ptr.ToPointer();

    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    _ret_val_ = Module1.xg(native, native_name);
    Marshal.FreeHGlobal(native_name_ptr);
    
    return _ret_val_;
  }

  /// <summary>
  /// Copies the native string from Module1.xh into managed memory; a zero pointer from the native
  /// side comes back as null.
  /// </summary>
  public string GetParameterName(Int32 i)
  {
    global::vtkAmoebaMinimizer* native;
    sbyte* retTemp;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = Module1.xh(native, i);

    return Marshal.PtrToStringAnsi((IntPtr)retTemp);
  }

  /// <summary>
  /// Returns the count straight from Module1.xi, with no caching on the managed side.
  /// </summary>
  public Int32 GetNumberOfParameters()
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.xi(native);
  }

  public void Initialize()
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xn(native);
  }

  /// <summary>
  /// Reads a double from Module1.xj. Nothing here calls EvaluateFunction first, so the caller
  /// decides the order of the two calls.
  /// </summary>
  public double GetFunctionValue()
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.xj(native);
  }

  public void EvaluateFunction()
  {
    global::vtkAmoebaMinimizer* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.xd((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.xo(native);
  }
  #endregion

  #region Constructors and Destructors

  /// <summary>
  /// base(false) runs first, then the pointer from Module1.xk is stored with SetNativePointer.
  /// _cleanup becomes true only once both succeed; if either throws, the finally block calls
  /// base.Dispose(true) so the half-built wrapper is released before the exception propagates.
  /// </summary>
  public vtkAmoebaMinimizer()
  : base(false)
  {
    bool _cleanup = false;
    try
    {
      IntPtr native = (IntPtr) Module1.xk();
      SetNativePointer(native);
      _cleanup = true;
    }
    finally
    {
      if (!_cleanup)
      {
        base.Dispose(true);
      }
    }
  }
  
  /// <summary>
  /// Passes donothing straight to the base constructor and requests no pointer from Module1; what
  /// the flag does is decided in vtkObject.
  /// </summary>
  public vtkAmoebaMinimizer(
    [MarshalAs(UnmanagedType.U1)] bool donothing)
  : base(donothing)
  {
  }

  /// <summary>
  /// Adopts an existing native pointer. NewInstance and SafeDownCast build their results through
  /// this constructor with bConst set to false.
  /// </summary>
  public vtkAmoebaMinimizer(IntPtr native,
  [MarshalAs(UnmanagedType.U1)] bool bConst)
  : base(native, bConst)
  {
  }

  #endregion
/// <summary>
/// Has an empty body; it is the hook Dispose calls before the base cleanup.
/// </summary>
private void ReleaseManagedResources() {
  }

  /// <summary>
  /// With disposing true, ReleaseManagedResources runs first and base.Dispose(true) sits in
  /// finally, so base cleanup happens even if the release step throws. With disposing false, only
  /// base.Dispose(false) runs and managed cleanup is skipped.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    if (disposing) {
        try {
            ReleaseManagedResources();
        } finally {
            base.Dispose(true);
        }
    } else {
        base.Dispose(false);
    }
  }

}
}
