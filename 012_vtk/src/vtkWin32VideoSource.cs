/*
 * Wraps a native Win32 video source object and adds preview, format and source dialogs, a grab
 * entry point and a parent-window callback to the inherited video source wrapper. Each instance
 * method converts m_instance through Module1.aou and throws ApplicationException on a zero result.
 * Only after that check does it forward to a single Module1 entry point. The constructors and
 * Dispose follow the same pattern as vtkPExodusReader, with Module1.aow as the native creator.
 */
namespace vtk
{
  public class vtkWin32VideoSource : vtkVideoSource
  {
    /// <summary>
    /// Copies the native name behind the sbyte pointer from Module1.hq into a managed string; a
    /// zero pointer would give null.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkWin32VideoSource* nativeThis;
      nint nameHandle;
      sbyte* className;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aou ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      className = global::Module1.hq ((global::vtkObjectBase*)nativeThis);
      nameHandle = new System.IntPtr ((void*)className);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi (nameHandle);
    }

    /// <summary>
    /// Wraps the pointer from Module1.aov in a new managed wrapper through the (IntPtr, bool)
    /// constructor, passing false as the second argument.
    /// </summary>
    public unsafe vtkWin32VideoSource NewInstance() {
      global::vtkWin32VideoSource* nativeThis;
      nint instanceHandle;
      global::vtkWin32VideoSource* nativeInstance;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aou ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      nativeInstance = global::Module1.aov (nativeThis);
      instanceHandle = new System.IntPtr ((void*)nativeInstance);
      return new global::vtk.vtkWin32VideoSource (instanceHandle, false);
    }

    /// <summary>
    /// The first conversion must give non-zero or ApplicationException is thrown. The result of
    /// Module1.aou is then wrapped exactly as returned. A null o throws NullReferenceException at
    /// GetNativePointer.
    /// </summary>
    public static unsafe vtkWin32VideoSource SafeDownCast(vtkObject o) {
      global::vtkObject* nativeObject;
      nint resultHandle;
      global::vtkWin32VideoSource* nativeResult;
      System.IntPtr objectPointer = ((vtkObjectBase)o).GetNativePointer();
      nativeObject = global::Module1.hi ((global::vtkObjectBase*)objectPointer.ToPointer ());
      if (!((0 != (nint)nativeObject))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      nativeResult = global::Module1.aou ((global::vtkObjectBase*)nativeObject);
      resultHandle = new System.IntPtr ((void*)nativeResult);
      return new global::vtk.vtkWin32VideoSource (resultHandle, false);
    }

    /// <summary>
    /// p is passed as a plain int to Module1.aox.
    /// </summary>
    public unsafe void SetPreview(int p) {
      global::vtkWin32VideoSource* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aou ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aox (nativeThis, p);
    }

    /// <summary>
    /// Takes no arguments beyond the checked native object and forwards to Module1.aoy.
    /// </summary>
    public unsafe void VideoFormatDialog() {
      global::vtkWin32VideoSource* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aou ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aoy (nativeThis);
    }

    /// <summary>
    /// Forwards to Module1.aoz with no arguments beyond the checked native object.
    /// </summary>
    public unsafe void VideoSourceDialog() {
      global::vtkWin32VideoSource* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aou ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.aoz (nativeThis);
    }

    /// <summary>
    /// The IntPtr is unwrapped with ToPointer and passed as-is to Module1.apa. Nothing on this side
    /// checks the pointer or owns the memory it refers to.
    /// </summary>
    public unsafe void LocalInternalGrab(System.IntPtr arg0) {
      global::vtkWin32VideoSource* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aou ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.apa (nativeThis, arg0.ToPointer ());
    }

    /// <summary>
    /// Forwards to Module1.apb with no other arguments.
    /// </summary>
    public unsafe void OnParentWndDestroy() {
      global::vtkWin32VideoSource* nativeThis;
      System.IntPtr thisPointer = m_instance;
      nativeThis = global::Module1.aou ((global::vtkObjectBase*)thisPointer.ToPointer ());
      if (!((0 != (nint)nativeThis))) {
        var error = new System.ApplicationException ("Could not downcast pointer to native class.");
        throw error;
      }
      global::Module1.apb (nativeThis);
    }

    /// <summary>
    /// Passes false to the base constructor, then stores the object from Module1.aow with
    /// SetNativePointer.
    /// </summary>
    public unsafe vtkWin32VideoSource() : base(false) {
      bool something_to_fixup;
      something_to_fixup = false;
      try {
        nint nativePointer = new System.IntPtr ((void*)global::Module1.aow ());
        SetNativePointer (nativePointer);
        something_to_fixup = true;
      } finally {
        // Runs only when aow or SetNativePointer threw, so a partly built wrapper is disposed
        // before the exception propagates.
        if (!something_to_fixup) { 
          base.Dispose(true);
        }
      }
    }

    public vtkWin32VideoSource([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] 
    bool donothing) : base(donothing) {}

    /// <summary>
    /// Used by NewInstance and SafeDownCast to wrap pointers they obtained natively.
    /// </summary>
    public vtkWin32VideoSource(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] 
    bool bConst) : base(native, bConst) {}

    /// <summary>
    /// Forwards the disposing value unchanged to the base, adding no cleanup of its own.
    /// </summary>
    protected override void
    Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] 
    bool disposing) {
      if (disposing) {
        base.Dispose(true);
      } else {
        base.Dispose(false);
      }
    }
    
  }

}
