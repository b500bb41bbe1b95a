/*
 * Wraps a native image reader behind a managed class. Each accessor first converts the held native
 * pointer with Module1.vtkDICOMImageReader_SafeDownCast, throws ApplicationException if that gives
 * a null pointer, and only then forwards to a Module1 function. Results become managed values:
 * numbers by cast, strings by an ANSI copy, and fixed-length native arrays by element-wise copies
 * into new managed arrays. The parameterless constructor creates the native reader through
 * Module1.new_vtkDICOMImageReader and registers its pointer, and the accessors then reach that
 * native object through m_instance.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
public class vtkDICOMImageReader : vtkImageReader2
{
  /// <summary>
  /// Returns a managed copy of the native class name. The downcast to the reader type is checked
  /// first, so a wrapper whose native object is not this reader throws instead of reporting some
  /// other name.
  /// </summary>
  public string GetClassName()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* pointer2 = Module1.GetClassName((global::vtkObjectBase *)me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      return Marshal.PtrToStringAnsi(pointer);
    }
  }
  /// <summary>
  /// Asks the native object for a new instance and wraps the returned pointer in a fresh managed
  /// reader with bConst false. The result is a separate wrapper, not this one.
  /// </summary>
  public new vtkDICOMImageReader NewInstance()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDICOMImageReader* pointer2 = Module1.new_instance(me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      vtkDICOMImageReader ret = (vtkDICOMImageReader)(new vtkDICOMImageReader(pointer, false));
      return ret;
    }
  }
  /// <summary>
  /// Runs two native downcasts that fail in different ways: if o's native object is not a
  /// vtkObject, ApplicationException is thrown, but if it is one yet not this reader type, null is
  /// returned. A null o fails earlier, with NullReferenceException from o.GetNativePointer().
  /// </summary>
  public static new vtkDICOMImageReader SafeDownCast(vtkObject o)
  {
    unsafe
    {
      global::vtkObject* me = Module1.vtkObject_SafeDownCast((global::vtkObjectBase *) o.GetNativePointer().ToPointer());
      if(me == (global::vtkObject*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkDICOMImageReader* pointer2 = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *)me);
      if(pointer2 == (global::vtkDICOMImageReader*)0) return null;
      IntPtr pointer = new IntPtr((void*)pointer2);
      vtkDICOMImageReader ret = (vtkDICOMImageReader)(new vtkDICOMImageReader(pointer, false));
      return ret;
    }
  }
  public void SetDirectoryName(String dn)
  {
    unsafe
    {
      // StringToHGlobalAnsi copies dn into unmanaged memory as a zero-terminated ANSI string. A
      // null dn yields a zero pointer, which is passed on unchanged.
      IntPtr pointer = Marshal.StringToHGlobalAnsi(dn);
      global::System.SByte *pdn;
      pdn = (global::System.SByte *)pointer.ToPointer();
      global::vtkDICOMImageReader * me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The unmanaged buffer has to stay allocated until this call returns, which is why it is
      // freed only afterward.
      Module1.SetDirectoryName(me, pdn);
      IntPtr _pdn = new IntPtr((void*)pdn);
      // Releases the temporary unmanaged copy of dn. FreeHGlobal on a zero pointer, from a null
      // dn, does nothing.
      Marshal.FreeHGlobal((System.IntPtr)_pdn);
    }
  }
  public double[] GetPixelSpacing()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.Double * pointer = Module1.GetPixelSpacing(me);
      // Copies exactly three doubles out of the native buffer into a new array. Later changes on
      // the native side therefore do not reach the returned array.
      var __ret = new double[3];
      for (uint i = 0; i < 3; i++)
        { __ret[i] = pointer[i]; }
      return __ret;
    }
  }
  public int GetWidth()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The native width is cast to int. GetHeight, GetBitsAllocated, GetPixelRepresentation and
      // GetNumberOfComponents below follow the same pattern.
      int ret = (int) Module1.GetWidth(me);
      return ret;
    }
  }
  public int GetHeight()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      int ret = (int) Module1.GetHeight(me);
      return ret;
    }
  }
  public float[] GetImagePositionPatient()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.Single * pointer = Module1.GetImagePositionPatient(me);
      // Takes a snapshot of exactly three floats from the native buffer into a fresh managed
      // array.
      var __ret = new float[3];
      for (uint i = 0; i < 3; i++)
        { __ret[i] = pointer[i]; }
      return __ret;
    }
  }
  public float[] GetImageOrientationPatient()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::System.Single * pointer = Module1.GetImageOrientationPatient(me);
      // Copies six floats in order. For example, a native buffer holding 1,0,0,0,1,0 returns a
      // managed array with those same six values at indices 0 to 5.
      var __ret = new float[6];
      for (uint i = 0; i < 6; i++)
        { __ret[i] = pointer[i]; }
      return __ret;
    }
  }
  public int GetBitsAllocated()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      int ret = (int) Module1.GetBitsAllocated(me);
      return ret;
    }
  }
  public int GetPixelRepresentation()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      int ret = (int) Module1.GetPixelRepresentation(me);
      return ret;
    }
  }
  public int GetNumberOfComponents()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      int ret = (int) Module1.GetNumberOfComponents(me);
      return ret;
    }
  }
  public string GetTransferSyntaxUID()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* pointer2 = Module1.GetTransferSyntaxUID(me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      // PtrToStringAnsi copies bytes up to the first zero byte into a managed string. A zero
      // native pointer yields null, not an empty string.
      return Marshal.PtrToStringAnsi(pointer);
    }
  }
  public float GetRescaleSlope()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      // The native value is cast to float. GetRescaleOffset and GetGantryAngle return their values
      // the same way.
      float ret = (float) Module1.GetRescaleSlope(me);
      return ret;
    }
  }
  public float GetRescaleOffset()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      float ret = (float) Module1.GetRescaleOffset(me);
      return ret;
    }
  }
  public string GetPatientName()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* pointer2 = Module1.GetPatientName(me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      // Same ANSI copy as the other string getters, so the caller owns an independent managed
      // string.
      return Marshal.PtrToStringAnsi(pointer);
    }
  }
  public string GetStudyUID()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* pointer2 = Module1.GetStudyUID(me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      return Marshal.PtrToStringAnsi(pointer);
    }
  }
  public string GetStudyID()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* pointer2 = Module1.GetStudyID(me);
      IntPtr pointer = new IntPtr((void*)pointer2);
      return Marshal.PtrToStringAnsi(pointer);
    }
  }
  public float GetGantryAngle()
  {
    unsafe
    {
      global::vtkDICOMImageReader* me = Module1.vtkDICOMImageReader_SafeDownCast((global::vtkObjectBase *) m_instance.ToPointer());
      if(me == (global::vtkDICOMImageReader*)0) throw new System.ApplicationException("Could not downcast pointer to native class.");
      float ret = (float) Module1.GetGantryAngle(me);
      return ret;
    }
  }

  #pragma warning disable 1591

  /// <summary>
  /// Calls base(false), then creates the native reader and registers its pointer. If either step
  /// throws, created_instance stays false and the finally block disposes the base part before the
  /// exception leaves the constructor.
  /// </summary>
  public
  vtkDICOMImageReader()
    : base(false)
  {
    bool created_instance = false;
    try {
      unsafe
      {
        IntPtr native = new IntPtr((void*) Module1.new_vtkDICOMImageReader());
        SetNativePointer(native);
      }
      created_instance = true;
    } finally { if (!created_instance) base.Dispose(true); }
  }

  /// <summary>
  /// Passes donothing to the base constructor and creates no native object here.
  /// </summary>
  public
  vtkDICOMImageReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
    /// <summary>
    /// Wraps an existing native pointer. NewInstance and SafeDownCast build their results this way,
    /// with bConst false.
    /// </summary>
    public vtkDICOMImageReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }
  #pragma warning restore 1591

  #region Methods

  /// <summary>
  /// Adds no cleanup of its own. Because the try block is empty, disposing always ends in
  /// base.Dispose(true) and finalization in base.Dispose(false).
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
      if ( disposing )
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
  #endregion

}
}
