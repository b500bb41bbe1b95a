namespace vtk
{
  /** <summary>
   *
   *
   * Generate a supertoroid.
   *
   *  Wrapping layer for class vtkParametricSuperToroid (C++).
   * </summary>*/
  public class vtkParametricSuperToroid: vtkParametricFunction
  {

    #region Base Methods

    /** <summary>
     * Run-Time Type Information (RTTI) system.</summary>*/
    public new string GetClassName()
    {
      unsafe
      {
        // The native pointer is re-checked against this class on every call, so a wrapper built
        // over an object of another type fails here instead of misreading memory.
        void *tempThis = NativeVtk.vtkParametricSuperToroid_SafeDownCast(this.m_instance.ToPointer());
        if (null == tempThis)
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        // The returned name belongs to the native object, so it is copied into a managed string
        // right away rather than kept as a pointer.
        sbyte *tempReturn = NativeVtk.vtkObjectBase_GetClassName(tempThis);
        System.IntPtr tempReturn2 = new System.IntPtr((void*)tempReturn);
        return(System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn2));
      }
    }

    /** <summary>
     * Create a new instance of the same type.</summary>*/
    public new vtkParametricSuperToroid NewInstance()
    {
      unsafe
      {
        void *tempThis = NativeVtk.vtkParametricSuperToroid_SafeDownCast(this.m_instance.ToPointer());
        if (null == tempThis)
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        // The clone is built fresh by the native side, so the radii and shape settings of this
        // object are not carried over.
        void *tempReturn = NativeVtk.vtkParametricSuperToroid_NewInstance(tempThis);
        System.IntPtr tempReturn2 = new System.IntPtr((void*)tempReturn);
        // Passing false marks the new wrapper as not const, so it may be changed like one built
        // with the default constructor.
        return new vtkParametricSuperToroid(tempReturn2, false);
      }
    }

    /** <summary>
     * Downcast an object to type vtk::vtkParametricSuperToroid if
     * it is derived from this object type.</summary>
     * <param name="o">[in] the object to cast</param>*/
    public static vtkParametricSuperToroid SafeDownCast(vtkObject o)
    {
      unsafe
      {
        // Both casts must succeed: a null from this first cast throws, and the result is only then
        // narrowed to this class.
        void *tempo = NativeVtk.vtkObject_SafeDownCast(o.GetNativePointer().ToPointer());
        if (null == tempo)
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        // This second cast is not checked, so a mismatch gives a wrapper over a null pointer that
        // throws on its first method call.
        void *temp0 = NativeVtk.vtkParametricSuperToroid_SafeDownCast(tempo);
        System.IntPtr temp0b = new System.IntPtr((void*)temp0);
        return new vtkParametricSuperToroid(temp0b, false);
      }
    }

    #endregion

    #region Methods

    /** <summary>
     * Construct a supertoroid with default parameters.</summary>*/
    public vtkParametricSuperToroid() : base(false)
    {
      unsafe
      {
        System.IntPtr p = new System.IntPtr((void*)NativeVtk.vtkParametricSuperToroid_New());

        // The native object is owned from here on, and the base Dispose releases it.
        this.SetNativePointer(p);

      }
    }

    /** <summary>
     * Construct through the base class constructor.</summary>*/
    public vtkParametricSuperToroid(bool donothing):base(donothing) { }

    /** <summary>
     * Construct with an existing reference from a native pointer.</summary>*/
    public vtkParametricSuperToroid(System.IntPtr native, bool bConst) : base(native, bConst) { }

    private void theconstructor() { }

    /** <summary>
     * Dispose the object.</summary>*/
    protected override void Dispose(bool disposing)
    {
      // All native cleanup lives in the base class; this override adds nothing of its own.
      base.Dispose(disposing);
    }

    #endregion

  }

}
