/*
 * Wraps a native reader derived from vtkExodusIIReader, adding a multi-process controller setter,
 * a file-range setter and a file-name count on top of the base reader. Each method casts
 * m_instance through Module1.anv, throws ApplicationException on a zero pointer, and forwards to
 * one native entry point.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Everything else a reader can do comes from vtkExodusIIReader. The methods declared here all
  /// require the native object to pass the anv cast.
  /// </summary>
  public class vtkPExodusIIReader : vtkExodusIIReader
  {
    /// <summary>
    /// Reads the name through the shared hq entry point after the anv check.
    /// </summary>
    public unsafe string GetClassName()
    {
      global::vtkPExodusIIReader* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.anv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      sbyte* nativeValue = global::Module1.hq((global::vtkObjectBase*) nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return Marshal.PtrToStringAnsi(resultOrThis);
    }
    /// <summary>
    /// Wraps the pointer from anw in a new reader wrapper with bConst false.
    /// </summary>
    public unsafe vtkPExodusIIReader NewInstance()
    {
      global::vtkPExodusIIReader* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.anv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkPExodusIIReader* nativeValue = global::Module1.anw(nativeResult);
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkPExodusIIReader(resultOrThis, false);
    }
    /// <summary>
    /// Returns null when anv rejects o's native pointer, but throws when the first stage, hi, does.
    /// A null o throws NullReferenceException at GetNativePointer.
    /// </summary>
    public static unsafe vtkPExodusIIReader SafeDownCast(vtkObject o)
    {
      global::vtkObject* nativeResult;
      System.IntPtr thisHandle = o.GetNativePointer();
      nativeResult = global::Module1.hi((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::vtkPExodusIIReader* nativeValue = global::Module1.anv((global::vtkObjectBase*) nativeResult);
      if ((nint) nativeValue == 0)
        return null;
      System.IntPtr resultOrThis = new System.IntPtr((void*) nativeValue);
      return new vtk.vtkPExodusIIReader(resultOrThis, false);
    }
    /// <summary>
    /// The controller is cast through anz before this reader is checked, so a wrapper that is not a
    /// controller throws before aob is reached. A null c throws NullReferenceException at
    /// GetNativePointer.
    /// </summary>
    public unsafe void SetController(vtkMultiProcessController c)
    {
      global::vtkPExodusIIReader* nativeResult;
      global::vtkMultiProcessController* pLocalnativeResult;
      System.IntPtr handlec = c.GetNativePointer();
      pLocalnativeResult = global::Module1.anz((global::vtkObjectBase*) ((void*) handlec));
      if ((nint) pLocalnativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.anv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.aob(nativeResult, pLocalnativeResult);
    }
    /// <summary>
    /// arg0 and arg1 go to anx in that order, with no managed check that arg0 is not greater than
    /// arg1. Any ordering rule is left to native code.
    /// </summary>
    public unsafe void SetFileRange(int arg0, int arg1)
    {
      global::vtkPExodusIIReader* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.anv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      global::Module1.anx(nativeResult, arg0, arg1);
    }
    /// <summary>
    /// Returns the int from any unchanged.
    /// </summary>
    public unsafe int GetNumberOfFileNames()
    {
      global::vtkPExodusIIReader* nativeResult;
      System.IntPtr thisHandle = m_instance;
      nativeResult = global::Module1.anv((global::vtkObjectBase*) ((void*) thisHandle));
      if ((nint) nativeResult == 0)
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      return global::Module1.any(nativeResult);
    }
    /// <summary>
    /// Creates the native reader through aoa. flag guards the finally block so that a failure in
    /// aoa or SetNativePointer disposes the base before the exception propagates.
    /// </summary>
    public unsafe vtkPExodusIIReader() : base(false)
    {
      bool flag = false;
      try
      {
        System.IntPtr resultOrThis = new System.IntPtr((void*) global::Module1.aoa());
        SetNativePointer(resultOrThis);
        flag = true;
      }
      finally
      {
        if (!flag)
          base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Forwards donothing to the base reader constructor and allocates nothing natively.
    /// </summary>
    public vtkPExodusIIReader([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
      
    }
    
    /// <summary>
    /// Adopts an existing native pointer. NewInstance and SafeDownCast build their results through
    /// this constructor.
    /// </summary>
    public vtkPExodusIIReader(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
      
    }
    /// <summary>
    /// Adds no resources of its own, so both branches forward the disposing flag to
    /// vtkExodusIIReader's disposal.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        base.Dispose(true);
      }
      else
        base.Dispose(false);
    }
  }
}
