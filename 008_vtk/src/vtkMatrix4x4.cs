/*
 * Wraps a native 4x4 matrix in a managed class. Every matrix pointer, whether this object's or an
 * argument's, passes through Module1.yk, and a zero result throws ApplicationException before any
 * operation runs. Several operations come in two forms: an instance method that passes only this
 * object's pointer, and a static method that takes input and output matrices and calls the same
 * Module1 function with two pointers. Element access forwards the row and column indices with no
 * bounds check in managed code.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;

unsafe public class vtkMatrix4x4 : vtk.vtkObject
{
  #region Methods

  public new string GetClassName()
  {
    global::vtkMatrix4x4* native;
    sbyte* retTemp;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = Module1.wg((global::vtkObjectBase*) native);

    return Marshal.PtrToStringAnsi((IntPtr)retTemp);
  }

  public new vtkMatrix4x4 NewInstance()
  {
    global::vtkMatrix4x4* native;
    IntPtr retTemp;
    vtkMatrix4x4 ret;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    retTemp = (IntPtr) Module1.axw(native);
    ret = new vtkMatrix4x4(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// After o passes Module1.xc, the Module1.yk result is wrapped directly, so the method returns a
  /// new wrapper rather than null.
  /// </summary>
  public static vtkMatrix4x4 SafeDownCast(vtkObject o)
  {
    global::vtkObject* native_o;
    global::vtkMatrix4x4* native;
    IntPtr retTemp;
    vtkMatrix4x4 ret;
    
    IntPtr native_o_this = o.GetNativePointer();

    native_o = Module1.xc((global::vtkObjectBase*) native_o_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_o)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    native = Module1.yk((global::vtkObjectBase*) native_o);

    retTemp = (IntPtr) native;
    ret = new vtkMatrix4x4(retTemp, false);
    
    return ret;
  }

  /// <summary>
  /// source is checked before this object. Both pointers then go to Module1.axx, with this object's
  /// pointer first and source's second.
  /// </summary>
  public void DeepCopy(vtk.vtkMatrix4x4 source)
  {
    global::vtkMatrix4x4* native;
    global::vtkMatrix4x4* native_source;
    
    IntPtr native_source_this = source.GetNativePointer();

    native_source = Module1.yk((global::vtkObjectBase*) native_source_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_source)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.axx(native, native_source);
  }

  /// <summary>
  /// Zero and Identity take no arguments and differ only in calling Module1.axy versus Module1.axz.
  /// </summary>
  public void Zero()
  {
    global::vtkMatrix4x4* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.axy(native);
  }

  public void Identity()
  {
    global::vtkMatrix4x4* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.axz(native);
  }

  /// <summary>
  /// The instance form passes one pointer to Module1.aya; the static overload below calls
  /// Module1.aya with an input and an output pointer.
  /// </summary>
  public void Invert()
  {
    global::vtkMatrix4x4* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.aya(native);
  }

  public static void Invert(vtkMatrix4x4 @in, vtkMatrix4x4 @out)
  {
    global::vtkMatrix4x4* native_in;
    global::vtkMatrix4x4* native_out;
    
    IntPtr native_in_this = @in.GetNativePointer();

    native_in = Module1.yk((global::vtkObjectBase*) native_in_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_in)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_out_this = @out.GetNativePointer();

    native_out = Module1.yk((global::vtkObjectBase*) native_out_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_out)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.aya(native_in, native_out);
  }

  public void Transpose()
  {
    global::vtkMatrix4x4* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.ayb(native);
  }

  public static void Transpose(vtkMatrix4x4 @in, vtkMatrix4x4 @out)
  {
    global::vtkMatrix4x4* native_in;
    global::vtkMatrix4x4* native_out;
    
    IntPtr native_in_this = @in.GetNativePointer();

    native_in = Module1.yk((global::vtkObjectBase*) native_in_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_in)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_out_this = @out.GetNativePointer();

    native_out = Module1.yk((global::vtkObjectBase*) native_out_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_out)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.ayb(native_in, native_out);
  }

  /// <summary>
  /// Checks a, b and c in that order, so a failing b throws before c is examined. The three
  /// pointers reach Module1.ayf in the same order as the parameters.
  /// </summary>
  public static void Multiply4x4(vtkMatrix4x4 a, vtkMatrix4x4 b, vtkMatrix4x4 c)
  {
    global::vtkMatrix4x4* native_a;
    global::vtkMatrix4x4* native_b;
    global::vtkMatrix4x4* native_c;
    
    IntPtr native_a_this = a.GetNativePointer();

    native_a = Module1.yk((global::vtkObjectBase*) native_a_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_a)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_b_this = b.GetNativePointer();

    native_b = Module1.yk((global::vtkObjectBase*) native_b_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_b)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_c_this = c.GetNativePointer();

    native_c = Module1.yk((global::vtkObjectBase*) native_c_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_c)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.ayf(native_a, native_b, native_c);
  }

  public void Adjoint(vtk.vtkMatrix4x4 @in, vtk.vtkMatrix4x4 @out)
  {
    global::vtkMatrix4x4* native;
    global::vtkMatrix4x4* native_in;
    global::vtkMatrix4x4* native_out;
    
    IntPtr native_in_this = @in.GetNativePointer();

    native_in = Module1.yk((global::vtkObjectBase*) native_in_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_in)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_out_this = @out.GetNativePointer();

    native_out = Module1.yk((global::vtkObjectBase*) native_out_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native_out)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.ayg(native, native_in, native_out);
  }

  /// <summary>
  /// Returns the double from Module1.ayh directly.
  /// </summary>
  public double Determinant()
  {
    global::vtkMatrix4x4* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.ayh(native);
  }

  /// <summary>
  /// i and j reach Module1.ayj as given. For example, SetElement(5, 0, 1.0) is not rejected in
  /// managed code, because no range check is made here.
  /// </summary>
  public void SetElement(Int32 i, Int32 j, double value)
  {
    global::vtkMatrix4x4* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    Module1.ayj(native, i, j, value);
  }

  /// <summary>
  /// Reads through Module1.ayi, while the setter above calls Module1.ayj; both take i before j.
  /// </summary>
  public double GetElement(Int32 i, Int32 j)
  {
    global::vtkMatrix4x4* native;
    
    IntPtr native_this = this.m_instance;

    native = Module1.yk((global::vtkObjectBase*) native_this.ToPointer());

    if (!(IntPtr.Zero != ((IntPtr) native)))
    {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return Module1.ayi(native, i, j);
  }
  #endregion

  #region Constructors and Destructors

  /// <summary>
  /// _cleanup turns true only after Module1.ayk's pointer is stored; if either step throws, the
  /// finally block calls base.Dispose(true).
  /// </summary>
  public vtkMatrix4x4()
  : base(false)
  {
    bool _cleanup = false;
    try
    {
      IntPtr native = (IntPtr) Module1.ayk();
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
  
  public vtkMatrix4x4(
    [MarshalAs(UnmanagedType.U1)] bool donothing)
  : base(donothing)
  {
  }

  public vtkMatrix4x4(IntPtr native,
  [MarshalAs(UnmanagedType.U1)] bool bConst)
  : base(native, bConst)
  {
  }

  #endregion
private void ReleaseManagedResources() {
  }

  /// <summary>
  /// ReleaseManagedResources has an empty body, so with disposing true the only effective step is
  /// base.Dispose(true), placed in finally.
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
