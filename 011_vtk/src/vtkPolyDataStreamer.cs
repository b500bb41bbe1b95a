/*
 * Wraps a native streamer filter whose one exposed setting is the number of stream divisions, next
 * to class-name lookup, NewInstance and SafeDownCast. Each instance call re-casts m_instance to
 * the native streamer type through Module1 and throws ApplicationException on zero before
 * forwarding. The setting lives only in the native object, with no managed copy.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkPolyDataStreamer : vtkPolyDataAlgorithm
  {
    /// <summary>
    /// The name is fetched through the base-object entry point after the streamer type check, then
    /// copied into a managed string.
    /// </summary>
    public unsafe string GetClassName() {
      global::vtkPolyDataStreamer * cppResult = Module1.vtkPolyDataStreamerSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte * cppResult3 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult2 = new System.IntPtr(cppResult3);
      return Marshal.PtrToStringAnsi(cppResult2);
    }
    /// <summary>
    /// Returns a new wrapper each call, with bConst false.
    /// </summary>
    public unsafe vtkPolyDataStreamer NewInstance() {
      global::vtkPolyDataStreamer * cppResult = Module1.vtkPolyDataStreamerSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkPolyDataStreamer * cppResult2 = Module1.vtkPolyDataStreamerNewInstance(cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkPolyDataStreamer ret = new vtkPolyDataStreamer(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// The two-step cast goes first to the general object type, which throws on zero, then to the
    /// streamer type for wrapping.
    /// </summary>
    public static unsafe vtkPolyDataStreamer SafeDownCast(vtkObject o) {
      global::vtkObject * cppResult = Module1.vtkObjectSafeDownCast(
        (global::vtkObjectBase *) o.GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)cppResult) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkPolyDataStreamer * cppResult2 = Module1.vtkPolyDataStreamerSafeDownCast(
        (global::vtkObjectBase *) cppResult);
      System.IntPtr cppResult3 = new System.IntPtr(cppResult2);
      vtkPolyDataStreamer ret = new vtkPolyDataStreamer(cppResult3, false);
      return ret;
    }
    /// <summary>
    /// num is forwarded as given; zero or negative values reach the native setter without any
    /// managed check.
    /// </summary>
    public unsafe void SetNumberOfStreamDivisions(int num) {
      global::vtkPolyDataStreamer * instancePointer = Module1.vtkPolyDataStreamerSafeDownCast(
        (global::vtkObjectBase *) m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)instancePointer) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      Module1.vtkPolyDataStreamerSetNumberOfStreamDivisions(instancePointer, num);
    }
    /// <summary>
    /// base(false) runs first; the native streamer is then created and stored, and the finally
    /// block disposes through the base class if either step throws.
    /// </summary>
    public unsafe vtkPolyDataStreamer() : base(false) {
      bool constructing = true;
      try {
        IntPtr ptr = new System.IntPtr(
          Module1.vtkPolyDataStreamerNew());
        SetNativePointer(ptr);
        constructing = false;
      }
      finally {
        if (constructing) {
          base.Dispose(true);
        }
      }
    }
    public vtkPolyDataStreamer([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
    }
    /// <summary>
    /// Wraps a pointer supplied by the caller without checking its type.
    /// </summary>
    public vtkPolyDataStreamer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
    }
    private void deleteThis() {
    }
    /// <summary>
    /// The try and finally ensure base.Dispose runs after deleteThis when disposing is true, even
    /// if deleteThis throws.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
      if (disposing) {
        try {
          deleteThis();
        }
        finally {
          base.Dispose(disposing);
        }
        return;
      }
      base.Dispose(disposing);
    }
  }
}
