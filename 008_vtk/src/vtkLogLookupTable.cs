/*
 * Wraps a native log lookup table as a subclass of the managed vtkLookupTable wrapper. It adds
 * only type-specific versions of the class name query, instance creation and downcast. Each of
 * these re-casts the stored or given native pointer with the log lookup table cast and throws
 * ApplicationException when that fails. All other members are inherited from the base wrapper.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

  /// <summary>
  /// GetClassName, NewInstance and SafeDownCast are declared with new, which hides the base
  /// versions rather than overriding them. A call made through a vtkLookupTable variable therefore
  /// runs the base member and gets the base return type.
  /// </summary>
  public class vtkLogLookupTable : vtkLookupTable {
    /// <summary>Return the fully-qualified name of this class.</summary>
    new
    public  string GetClassName (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      // A null cast here means m_instance does not hold a native log lookup table, and the call
      // stops before any native method runs.
      global::vtkLogLookupTable* tempthis_ = Module1.vtkLogLookupTable_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // PtrToStringAnsi copies the name, so the returned string does not depend on the native
      // object staying alive.
      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>Return a new object of the same type as this object.</summary>
    new
    public  vtkLogLookupTable NewInstance (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkLogLookupTable* tempthis_ = Module1.vtkLogLookupTable_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkLogLookupTable* tmp = Module1.vtkLogLookupTable_NewInstance(tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // The returned wrapper is a separate managed object from this one, holding the native
      // pointer that NewInstance produced, with bConst false.
      return new vtkLogLookupTable(__retCast, false);
      }
      }
    }

    /// <summary>Downcast the given object to this type.</summary>
    new public static vtkLogLookupTable SafeDownCast(vtkObject o) {
      unsafe {
      {
      // A null o throws at GetNativePointer. A pointer that is not a native vtkObject throws at
      // the cast just below.
      IntPtr tempo = o.GetNativePointer();
      global::vtkObject* o_ = Module1.vtkObject_Cast((global::vtkObjectBase*)tempo.ToPointer());
      if (null == o_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkLogLookupTable* tmp = Module1.vtkLogLookupTable_Cast((global::vtkObjectBase*)o_);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkLogLookupTable(__retCast, false);
      }
      }
    }

    /// <summary>
    /// Creates the native table. The finally block disposes the wrapper through the base if New or
    /// SetNativePointer throws before the flag is set.
    /// </summary>
    public  vtkLogLookupTable() : base(false) {
      bool __cleanup = false;
      try {
        unsafe {
          {
            IntPtr ret = new IntPtr( Module1.vtkLogLookupTable_New() );
            SetNativePointer(ret);
            
          }
        }
        __cleanup = true;
      } finally {
        if (!__cleanup) {
          base.Dispose(true);
        }
      }
    }

    /// <summary>
    /// Passes donothing to the base; no native table is created here.
    /// </summary>
    public  vtkLogLookupTable(bool donothing) : base(donothing) {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast build their results this way.
    /// </summary>
    public  vtkLogLookupTable(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Both branches forward the disposing flag to the base Dispose; this class releases nothing
    /// itself.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if (disposing) {
        try {
        } finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  }
}
