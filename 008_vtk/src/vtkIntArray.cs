/*
 * Wraps a native integer array so managed code can read, write, size and append int values. Each
 * accessor re-casts m_instance to the native array type and throws ApplicationException if that
 * fails. It then passes its arguments unchanged to the matching Module1 function and returns any
 * int result as is. Nothing is cached on the managed side, so every read and write goes to the
 * native array's current contents. SafeDownCast and NewInstance return new wrappers around native
 * pointers rather than this object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

  public class vtkIntArray : vtkDataArray {
    /// <summary>Return the fully-qualified name of this class.</summary>
    new
    public  string GetClassName (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      // A null cast means m_instance does not hold a native int array, and the call stops before
      // the native name lookup.
      global::vtkIntArray* tempthis_ = Module1.vtkIntArray_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // The native name is copied into a managed string, so the result outlives any change to
      // native memory.
      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>Return a new object of the same type as this object.</summary>
    new
    public  vtkIntArray NewInstance (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkIntArray* tempthis_ = Module1.vtkIntArray_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkIntArray* tmp = Module1.vtkIntArray_NewInstance(tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // The new native array is wrapped with bConst false in a managed object separate from this
      // one.
      return new vtkIntArray(__retCast, false);
      }
      }
    }

    /// <summary>Downcast the given object to this type.</summary>
    new public static vtkIntArray SafeDownCast(vtkObject o) {
      unsafe {
      {
      // The first cast only proves that o wraps some native vtkObject. A null o fails earlier, at
      // GetNativePointer, with a NullReferenceException.
      IntPtr tempo = o.GetNativePointer();
      global::vtkObject* o_ = Module1.vtkObject_Cast((global::vtkObjectBase*)tempo.ToPointer());
      if (null == o_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkIntArray* tmp = Module1.vtkIntArray_Cast((global::vtkObjectBase*)o_);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkIntArray(__retCast, false);
      }
      }
    }

    /// <summary>
    /// id reaches the native getter with no managed range check, so any bounds rule is applied on
    /// the native side only.
    /// </summary>
    public  int GetValue(int id){
      unsafe {
      IntPtr tempthis = m_instance;
      global::vtkIntArray* tempthis_ = Module1.vtkIntArray_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      {

        // The native int is returned unchanged; the managed wrapper converts nothing.
        int __ret = Module1.vtkIntArray_GetValue(tempthis_, id);
        return __ret;

      }
      }
    }

    /// <summary>
    /// Writes through to the native array immediately. Like GetValue, it does no managed bounds
    /// check on id.
    /// </summary>
    public  void SetValue(int id, int value){
      unsafe {
      IntPtr tempthis = m_instance;
      global::vtkIntArray* tempthis_ = Module1.vtkIntArray_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      {
 Module1.vtkIntArray_SetValue(tempthis_, id, value) ;
      }
      }
    }

    /// <summary>
    /// number goes to native code without validation, so a negative or zero count reaches the
    /// native side exactly as given.
    /// </summary>
    public  void SetNumberOfValues(int number){
      unsafe {
      IntPtr tempthis = m_instance;
      global::vtkIntArray* tempthis_ = Module1.vtkIntArray_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      {
 Module1.vtkIntArray_SetNumberOfValues(tempthis_, number) ;
      }
      }
    }

    /// <summary>
    /// Does the same pass-through as SetValue but calls the native insert entry point; the value,
    /// named f here, is still a plain int.
    /// </summary>
    public  void InsertValue(int id, int f){
      unsafe {
      IntPtr tempthis = m_instance;
      global::vtkIntArray* tempthis_ = Module1.vtkIntArray_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      {
 Module1.vtkIntArray_InsertValue(tempthis_, id, f) ;
      }
      }
    }

    /// <summary>
    /// Returns the int reported by the native insert unchanged; the wrapper keeps no element count
    /// of its own.
    /// </summary>
    public  int InsertNextValue(int f){
      unsafe {
      IntPtr tempthis = m_instance;
      global::vtkIntArray* tempthis_ = Module1.vtkIntArray_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      {

        int __ret = Module1.vtkIntArray_InsertNextValue(tempthis_, f);
        return __ret;

      }
      }
    }

    /// <summary>
    /// Creates a fresh native array. If New or SetNativePointer throws before the flag is set, the
    /// finally block releases the wrapper through base.Dispose(true).
    /// </summary>
    public  vtkIntArray() : base(false) {
      bool __cleanup = false;
      try {
        unsafe {
          {
            IntPtr ret = new IntPtr( Module1.vtkIntArray_New() );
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
    /// Passes donothing to the base without creating or attaching a native array.
    /// </summary>
    public  vtkIntArray(bool donothing) : base(donothing) {
    }

    /// <summary>
    /// NewInstance and SafeDownCast use this to wrap the pointers they get back; no native object
    /// is created.
    /// </summary>
    public  vtkIntArray(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// This class holds no managed members to release, so both paths hand the given flag to the
    /// base Dispose.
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
