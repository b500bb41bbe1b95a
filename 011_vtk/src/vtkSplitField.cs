/*
 * Wraps a native split-field object for C#: each instance method takes the pointer held in
 * m_instance, passes it through Module1.bzg to get a vtkSplitField pointer, throws
 * ApplicationException when that is null, then forwards to a Module1 entry point. String arguments
 * are copied to unmanaged ANSI buffers, passed in, then freed after the call returns. The
 * parameterless constructor creates the native object and stores it with SetNativePointer, while
 * the other two constructors only hand their arguments to the base class. Dispose runs
 * DisposeWrapper and then always reaches base.Dispose.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
  /// <summary>
  /// vtkSplitField - Splits the components of the given field into separate arrays
  /// </summary>
  public class vtkSplitField : vtkDataSetAlgorithm
  {
    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe string GetClassName()
    {
      // The same cast-and-check step opens every instance method, so no later native call receives
      // a null pointer.
      global::vtkSplitField *tp = (global::vtkSplitField *) Module1.bzg((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        // The pointer is cast back to vtkObjectBase for Module1.qj, and Marshal.PtrToStringAnsi
        // copies the returned bytes into a managed string.
        sbyte *sp = (sbyte *) Module1.qj((global::vtkObjectBase *) tp); 
        IntPtr p =(IntPtr) sp;
        return Marshal.PtrToStringAnsi(p);
      }
    }

    ///<summary>
    ///Native object creation
    ///</summary>
    public unsafe vtkSplitField NewInstance()
    {
      global::vtkSplitField *tp = (global::vtkSplitField *) Module1.bzg((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");

      global::vtkSplitField *sp = (global::vtkSplitField *) Module1.bzh(tp);
      IntPtr p =(IntPtr) sp;
      // The pointer is wrapped through the constructor that creates no extra native object, with
      // bConst set to false.
      vtkSplitField q = new vtkSplitField(p, false);
      return q;
    }

    ///<summary>
    ///Native Static downcast object creation
    ///</summary>
    public static unsafe vtkSplitField SafeDownCast(vtkObject o)
    {
      // The pointer comes from the argument rather than from this wrapper, which lets the method
      // be static; a null result here throws instead of returning null.
      global::vtkObject *tp = (global::vtkObject *) Module1.py((global::vtkObjectBase *) o.GetNativePointer().ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
      
      global::vtkSplitField *sp = (global::vtkSplitField *) Module1.bzg((global::vtkObjectBase *) tp);
      IntPtr p =(IntPtr) sp;
      vtkSplitField q = new vtkSplitField(p, false);
      return q;
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetInputField(string name, string fieldLoc)
    {
      global::vtkSplitField *tp = (global::vtkSplitField *) Module1.bzg((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        // Both strings get their own unmanaged buffers, and both are released after bzj returns,
        // in reverse order of allocation.
        IntPtr pName = Marshal.StringToHGlobalAnsi(name);
        sbyte *sp_name = (sbyte *) pName.ToPointer();
        IntPtr pFieldLoc = Marshal.StringToHGlobalAnsi(fieldLoc);
        sbyte *sp_fieldLoc = (sbyte *) pFieldLoc.ToPointer();
        Module1.bzj(tp, sp_name, sp_fieldLoc);
	IntPtr freeField = new IntPtr(sp_fieldLoc);
        Marshal.FreeHGlobal(freeField);
        IntPtr freeStr = new IntPtr(sp_name);
        Marshal.FreeHGlobal(freeStr);
      }
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetInputField(string name, int fieldLoc)
    {
      global::vtkSplitField *tp = (global::vtkSplitField *) Module1.bzg((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        IntPtr pName = Marshal.StringToHGlobalAnsi(name);
        sbyte *sp_name = (sbyte *) pName.ToPointer();
        // fieldLoc goes over as an int here, so only the name needs an unmanaged buffer.
        Module1.bzj(tp, sp_name, fieldLoc);
        IntPtr freeStr = new IntPtr(sp_name);
        Marshal.FreeHGlobal(freeStr);
      }
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void SetInputField(int attributeType, int fieldLoc)
    {
      global::vtkSplitField *tp = (global::vtkSplitField *) Module1.bzg((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      // No strings are involved, so both ints go straight to the native call and nothing needs
      // freeing.
      Module1.bzj(tp, attributeType, fieldLoc);
    }

    ///<summary>
    ///Standard VTK class member
    ///</summary>
    public unsafe void Split(int component, string arrayName)
    {
      global::vtkSplitField *tp = (global::vtkSplitField *) Module1.bzg((global::vtkObjectBase *) m_instance.ToPointer());
  
      if (tp == null)
        throw new ApplicationException("Could not downcast pointer to native class.");
  
      unsafe
      {
        IntPtr pName = Marshal.StringToHGlobalAnsi(arrayName);
        sbyte *sp_name = (sbyte *) pName.ToPointer();
        // For example, Split(0, "x") sends 0 and a buffer holding "x" followed by a terminating
        // zero byte.
        Module1.bzk(tp, component, sp_name);
        IntPtr freeStr = new IntPtr(sp_name);
        Marshal.FreeHGlobal(freeStr);
      }
    }

    ///<summary>
    ///Constructor called form C#
    ///</summary>
    public unsafe vtkSplitField() : base(false)
    {
      // createdInstance stays false if bzi or SetNativePointer throws, so the finally block
      // disposes the half-built wrapper while the exception still propagates.
      bool createdInstance = false;
      
      try
      {
        IntPtr p = (IntPtr) Module1.bzi();
	SetNativePointer(p);
        createdInstance = true;
      }
      finally
      {
        if (createdInstance == false)
	  Dispose(true);
      }
    }

    ///<summary>
    ///Constructor aimed at preventing creation of an additional instance of the native object
    ///</summary>
    public vtkSplitField(bool donothing) : base(donothing)
    {
    }

    ///<summary>
    ///Constructor aimed at preventing creation of an additional instance of the native object
    ///</summary>
    public vtkSplitField(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// The body is empty, so disposal differs from the base only in the try/finally order below.
    /// </summary>
    private void DisposeWrapper()
    {
    }

    ///<summary>
    ///Standard dispose method from IDisposable interface
    ///</summary>
    protected override void Dispose(bool disposing)
    {
      // On an explicit dispose the finally block makes base.Dispose(true) run even if
      // DisposeWrapper throws; otherwise the wrapper step is skipped.
      if (disposing)
      { 
	  try
	  {
	    DisposeWrapper();
	  }
          finally
	  {
             base.Dispose(true);
          }
      }
      else
         base.Dispose(false);
    }
  }
}
