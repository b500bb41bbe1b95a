/*
 * Wraps a native instantiator and adds a static factory that turns a class name into a new native
 * object. Instance methods re-cast the stored pointer on every call and throw ApplicationException
 * when the cast fails. The static SafeDownCast first checks that its argument holds a native
 * vtkObject, then casts it to the instantiator type and wraps the result. CreateInstance sends the
 * name across as a temporary ANSI buffer and wraps the returned native pointer as a plain
 * vtkObject.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

  public class vtkInstantiator : vtkObject {
    /// <summary>Return the fully-qualified name of this class.</summary>
    new
    public  string GetClassName (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      // A null cast means m_instance does not hold a native instantiator, and the call stops
      // before the native name lookup.
      global::vtkInstantiator* tempthis_ = Module1.vtkInstantiator_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>Return a new object of the same type as this object.</summary>
    new
    public  vtkInstantiator NewInstance (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkInstantiator* tempthis_ = Module1.vtkInstantiator_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkInstantiator* tmp = Module1.vtkInstantiator_NewInstance(tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkInstantiator(__retCast, false);
      }
      }
    }

    /// <summary>Downcast the given object to this type.</summary>
    new public static vtkInstantiator SafeDownCast(vtkObject o) {
      unsafe {
      {
      IntPtr tempo = o.GetNativePointer();
      // A null o fails one line earlier, at GetNativePointer, with a NullReferenceException. A
      // pointer that is not a native vtkObject throws here, before the narrower cast is tried.
      global::vtkObject* o_ = Module1.vtkObject_Cast((global::vtkObjectBase*)tempo.ToPointer());
      if (null == o_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkInstantiator* tmp = Module1.vtkInstantiator_Cast((global::vtkObjectBase*)o_);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkInstantiator(__retCast, false);
      }
      }
    }

    /// <summary>
    /// Static, so it needs no native instantiator instance and never touches m_instance.
    /// </summary>
    public static vtkObject CreateInstance(string className) {
      unsafe {
      {
      // StringToHGlobalAnsi makes an unmanaged, null-terminated ANSI copy of className. That
      // pointer stays valid only until FreeHGlobal runs right after the native call.
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(className);
      sbyte* _className = (sbyte*)ptr1.ToPointer();

        global::vtkObject* tmp = Module1.vtkInstantiator_CreateInstance(_className);
        Marshal.FreeHGlobal(ptr1);
        IntPtr __retCast = new IntPtr(tmp);
        

      // The result is typed as vtkObject, not as the created class. A caller that needs the
      // class's own members must downcast it with that class's SafeDownCast.
      return new vtkObject(__retCast, false);
      }
      }
    }

    /// <summary>
    /// Follows the same guard as the other constructors: if New or SetNativePointer throws before
    /// the flag is set, the finally block disposes the wrapper through the base.
    /// </summary>
    public  vtkInstantiator() : base(false) {
      bool __cleanup = false;
      try {
        unsafe {
          {
            IntPtr ret = new IntPtr( Module1.vtkInstantiator_New() );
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
    /// Passes donothing straight to the base; this constructor neither creates nor attaches a
    /// native object.
    /// </summary>
    public  vtkInstantiator(bool donothing) : base(donothing) {
    }

    public  vtkInstantiator(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Both branches forward the disposing flag to the base Dispose; the empty try adds no work
    /// before it.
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
