/*
 * Wraps a native VTK abstract transform for C# callers. Each method first downcasts the stored
 * native pointer through AsNativeTransform, which throws instead of passing a zero pointer on,
 * then calls the matching Module1 entry point and converts what comes back into managed form.
 * Point transforms copy a three-component native buffer into a new managed array. Methods that
 * return a transform wrap the native pointer in a new vtkAbstractTransform. Construction either
 * creates a native object or adopts a pointer handed in.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

public class vtkAbstractTransform : vtkObject {
  private static IntPtr AsNativeTransform(IntPtr ptr) {
    IntPtr native = Module1.vtkAbstractTransform_SafeDownCast(ptr);
    // A zero result means the native object is not a transform, so it is reported as an
    // ApplicationException rather than used.
    if (IntPtr.Zero == native)
      throw new ApplicationException("Could not downcast pointer to native class.");
    return native;
  }

  public string GetClassName() {
    IntPtr retVal = Module1.vtkObjectBase_GetClassName(AsNativeTransform(m_instance));
    return Marshal.PtrToStringAnsi(retVal);
  }

  public vtkAbstractTransform NewInstance() {
    IntPtr retVal = Module1.vtkAbstractTransform_NewInstance(AsNativeTransform(m_instance));

    return new vtkAbstractTransform(retVal, false);
  }

    public double[] TransformPoint(double x, double y, double z) {
        IntPtr retVal = Module1.vtkAbstractTransform_TransformPoint(AsNativeTransform(m_instance), x, y, z);
        double[] _ret = new double[3];
        // Reads three consecutive doubles at 8-byte strides, at offsets 0, 8 and 16 of the native
        // result; the returned array is a managed copy, independent of the native buffer.
        for(uint i = 0; i < 3; ++i)
            _ret[i] = (double)Marshal.PtrToStructure(retVal + (int)(i * 8), typeof(double));
        return _ret;
    }

    public float[] TransformFloatPoint(float x, float y, float z) {
        IntPtr retVal = Module1.vtkAbstractTransform_TransformFloatPoint(AsNativeTransform(m_instance), x, y, z);
        float[] _ret = new float[3];
        // Same copy as TransformPoint but with 4-byte float strides, at offsets 0, 4 and 8.
        for(uint i = 0; i < 3; ++i)
            _ret[i] = (float)Marshal.PtrToStructure(retVal + (int)(i * 4), typeof(float));
        return _ret;
    }

    public double[] TransformDoublePoint(double x, double y, double z) {
        IntPtr retVal = Module1.vtkAbstractTransform_TransformDoublePoint(AsNativeTransform(m_instance), x, y, z);
        double[] _ret = new double[3];
        for(uint i = 0; i < 3; ++i)
            _ret[i] = (double)Marshal.PtrToStructure(retVal + (int)(i * 8), typeof(double));
        return _ret;
    }

  public vtkAbstractTransform GetInverse() {
    IntPtr retVal = Module1.vtkAbstractTransform_GetInverse(AsNativeTransform(m_instance));

    return new vtkAbstractTransform(retVal, false);
  }

  public void SetInverse(vtkAbstractTransform transform) {
      // The argument is downcast as well, so a wrapper of a non-transform throws before the native
      // setter runs.
      IntPtr transformPtr = AsNativeTransform(transform.GetNativePointer());
      Module1.vtkAbstractTransform_SetInverse(AsNativeTransform(m_instance), transformPtr);
  }

  public void DeepCopy(vtkAbstractTransform arg0) {
      // The source is checked before this instance, so a bad source throws without touching this
      // transform.
      IntPtr arg0Ptr = AsNativeTransform(arg0.GetNativePointer());
      Module1.vtkAbstractTransform_DeepCopy(AsNativeTransform(m_instance), arg0Ptr);
  }

  public void Update() {
      Module1.vtkAbstractTransform_Update(AsNativeTransform(m_instance));
  }

        [Obsolete("This method declared deprecated", false)]
  public void Identity() {
      Module1.vtkAbstractTransform_Identity(AsNativeTransform(m_instance));
  }

  public vtkAbstractTransform() : base(false)
  {
    bool constructed = false;
    // If creating or attaching the native object throws, constructed stays false and the finally
    // block disposes the partly built wrapper before the exception propagates.
    try
    {
      IntPtr ret = Module1.vtkAbstractTransform_New();
      SetNativePointer(ret);
      constructed = true;
    }
    finally
    {
      if (!constructed)
        base.Dispose(true);
    }
  }

  /// <summary>
  /// Neither overload calls vtkAbstractTransform_New; both hand their arguments straight to the
  /// base constructor.
  /// </summary>
  public vtkAbstractTransform(bool donothing) : base(donothing) { }
  public vtkAbstractTransform(IntPtr native, bool bConst) : base(native, bConst) { }

  protected override void Dispose(bool disposing)
  {
    base.Dispose(disposing);
  }
}
}
