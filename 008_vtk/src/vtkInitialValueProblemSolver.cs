/*
 * Wraps a native solver object in a managed class that keeps its native pointer in m_instance and
 * re-casts that pointer to the native solver type before every call through Module1. The default
 * constructor creates and attaches a native object. The other constructors wrap an existing
 * pointer or defer to the base. Disposal always forwards the disposing flag to the base Dispose.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

  public class vtkInitialValueProblemSolver : vtkObject {
    /// <summary>Return the fully-qualified name of this class.</summary>
    new
    public  string GetClassName (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      // The cast confirms that m_instance really holds a native solver. A null result stops the
      // call with an ApplicationException before any native method sees the pointer.
      global::vtkInitialValueProblemSolver* tempthis_ = Module1.vtkInitialValueProblemSolver_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // PtrToStringAnsi copies the native characters into a managed string, so the result does not
      // depend on native memory afterwards.
      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>Return a new object of the same type as this object.</summary>
    new
    public  vtkInitialValueProblemSolver NewInstance (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkInitialValueProblemSolver* tempthis_ = Module1.vtkInitialValueProblemSolver_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkInitialValueProblemSolver* tmp = Module1.vtkInitialValueProblemSolver_NewInstance(tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // The returned wrapper is a separate managed object around the pointer that the native
      // NewInstance produced, created with bConst false.
      return new vtkInitialValueProblemSolver(__retCast, false);
      }
      }
    }

    /// <summary>
    /// The flag becomes true only after New and SetNativePointer have both returned. If either
    /// throws, the finally block disposes the half-built wrapper through the base before the
    /// exception leaves the constructor.
    /// </summary>
    public  vtkInitialValueProblemSolver() : base(false) {
      bool __cleanup = false;
      try {
        unsafe {
          {
            IntPtr ret = new IntPtr( Module1.vtkInitialValueProblemSolver_New() );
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

    public  vtkInitialValueProblemSolver(bool donothing) : base(donothing) {
    }

    /// <summary>
    /// Wraps an already existing native pointer without creating one; NewInstance uses this to
    /// build its result.
    /// </summary>
    public  vtkInitialValueProblemSolver(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// This class releases nothing of its own, so both branches pass the disposing flag unchanged
    /// to the base Dispose.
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
