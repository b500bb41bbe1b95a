/*
 * Gives managed code access to a native vtkCompressCompositer object. Each member first converts
 * the wrapper's stored pointer, and the pointer of every object argument, through Module1 helpers.
 * If any of those results is zero it throws ApplicationException, and only after all checks pass
 * does it make the native call. Instance members start from m_instance. The three static array
 * routines never touch an instance and only need their array arguments to be non-null and to pass
 * the check. Wrappers come either from the parameterless constructor, which creates a native
 * object and stores its pointer, or from the (IntPtr, bool) constructor that NewInstance and
 * SafeDownCast use for a pointer that already exists.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkCompressCompositer : vtkCompositer
  {
    /// <summary>
    /// Reads the class name from the native side. The instance pointer must pass the zero check,
    /// then the same Module1.ie call used by every GetClassName in these wrappers yields a char
    /// pointer. Marshal.PtrToStringAnsi copies that into a managed string, and a zero char pointer
    /// would give null rather than an exception.
    /// </summary>
    public string GetClassName()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkCompressCompositer* tempMarshalDerToNat = Module1.ki(
                (global::vtkObjectBase*) m_instance.ToPointer());
        // A zero result aborts here with ApplicationException, before any native method is called
        // on the pointer.
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        sbyte* tempothermarshal2_tempReturn = Module1.ie(
                (global::vtkObjectBase*) tempMarshalDerToNat);
        tempReturn = new IntPtr(tempothermarshal2_tempReturn);
      }

      return Marshal.PtrToStringAnsi(tempReturn);    }
    /// <summary>
    /// Gets a further native object from the current one and wraps it in a fresh managed
    /// vtkCompressCompositer, so each call yields a distinct managed object. The returned pointer
    /// is wrapped as it comes back, with no zero check of its own.
    /// </summary>
    public vtkCompressCompositer NewInstance()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkCompressCompositer* tempMarshalDerToNat = Module1.ki(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkCompressCompositer* tempReturn2 = Module1.kj(
                tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      // false is passed as the second constructor argument, the same value SafeDownCast uses.
      vtkCompressCompositer ret = new vtkCompressCompositer(tempReturn,
                                                            false);

      return ret;    }
    /// <summary>
    /// Hides the base SafeDownCast with new, so which version runs depends on the static type named
    /// at the call. The argument's pointer goes through two Module1 steps: the first result must be
    /// non-zero, and the second is wrapped as returned. A null o throws NullReferenceException at
    /// GetNativePointer before any native call.
    /// </summary>
    public new static vtkCompressCompositer SafeDownCast(vtkObject o)
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkObject* tempMarshalDerToNat = Module1.hu(
                (global::vtkObjectBase*) o.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkCompressCompositer* tempReturn2 = Module1.ki(
                (global::vtkObjectBase*) tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkCompressCompositer ret = new vtkCompressCompositer(tempReturn,
                                                            false);

      return ret;    }
    /// <summary>
    /// Checks all four arrays in parameter order, float arrays through Module1.kc and data arrays
    /// through Module1.jq. The native routine runs only once every check has passed, so a failure
    /// on zOut means nothing reaches native code even though zIn and pIn already passed. Inputs and
    /// outputs go to the native call in the same order as the parameters.
    /// </summary>
    public static void Compress(
      vtkFloatArray zIn, vtkDataArray pIn, vtkFloatArray zOut,
      vtkDataArray pOut)
    {
      unsafe
      {
        global::vtkFloatArray* tempMarshalDerToNat = Module1.kc(
                (global::vtkObjectBase*) zIn.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDataArray* tempMarshalDerToNat2 = Module1.jq(
                (global::vtkObjectBase*) pIn.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkFloatArray* tempMarshalDerToNat3 = Module1.kc(
                (global::vtkObjectBase*) zOut.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat3)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDataArray* tempMarshalDerToNat4 = Module1.jq(
                (global::vtkObjectBase*) pOut.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat4)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.kl(tempMarshalDerToNat, tempMarshalDerToNat2,
                   tempMarshalDerToNat3, tempMarshalDerToNat4);      }
    }
    /// <summary>
    /// Makes the same four checks as Compress, in the same order. finalLength is forwarded
    /// unchanged with no range check here, so zero or negative values reach the native routine as
    /// given.
    /// </summary>
    public static void Uncompress(
      vtkFloatArray zIn, vtkDataArray pIn, vtkFloatArray zOut,
      vtkDataArray pOut, int finalLength)
    {
      unsafe
      {
        global::vtkFloatArray* tempMarshalDerToNat = Module1.kc(
                (global::vtkObjectBase*) zIn.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDataArray* tempMarshalDerToNat2 = Module1.jq(
                (global::vtkObjectBase*) pIn.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkFloatArray* tempMarshalDerToNat3 = Module1.kc(
                (global::vtkObjectBase*) zOut.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat3)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDataArray* tempMarshalDerToNat4 = Module1.jq(
                (global::vtkObjectBase*) pOut.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat4)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.km(tempMarshalDerToNat, tempMarshalDerToNat2,
                   tempMarshalDerToNat3, tempMarshalDerToNat4, finalLength);
      }
    }
    /// <summary>
    /// Checks six arrays in order: local pair, remote pair, then output pair. Each Z array is
    /// checked as a float array and each P array as a data array. The native call receives them in
    /// that same order and runs only if none of the six checks threw.
    /// </summary>
    public static void CompositeImagePair(
      vtkFloatArray localZ, vtkDataArray localP, vtkFloatArray remoteZ,
      vtkDataArray remoteP, vtkFloatArray outZ, vtkDataArray outP)
    {
      unsafe
      {
        global::vtkFloatArray* tempMarshalDerToNat = Module1.kc(
                (global::vtkObjectBase*) localZ.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDataArray* tempMarshalDerToNat2 = Module1.jq(
                (global::vtkObjectBase*) localP.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkFloatArray* tempMarshalDerToNat3 = Module1.kc(
                (global::vtkObjectBase*) remoteZ.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat3)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDataArray* tempMarshalDerToNat4 = Module1.jq(
                (global::vtkObjectBase*) remoteP.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat4)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkFloatArray* tempMarshalDerToNat5 = Module1.kc(
                (global::vtkObjectBase*) outZ.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat5)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDataArray* tempMarshalDerToNat6 = Module1.jq(
                (global::vtkObjectBase*) outP.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat6)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.kn(tempMarshalDerToNat, tempMarshalDerToNat2,
                   tempMarshalDerToNat3, tempMarshalDerToNat4,
                   tempMarshalDerToNat5, tempMarshalDerToNat6);      }
    }
    /// <summary>
    /// Creates the native object first, then hands its pointer to the base through
    /// SetNativePointer. base(false) runs before this body. created is set only after
    /// SetNativePointer returns, so an exception from either step leads to the cleanup in finally.
    /// </summary>
    public vtkCompressCompositer()
        :base(false)
    {
      bool created = false;
      try
      {
        IntPtr tempReturn;
        unsafe
        {
          global::vtkCompressCompositer* tempReturn2 = Module1.kk();
          tempReturn = new IntPtr(tempReturn2);
        }
        base.SetNativePointer(tempReturn);
        created = true;
      }
      finally
      {
        if(!created)
        {
          base.Dispose(true); // Have C# release peer if construct failed.
        }
      }
    }
    /// <summary>
    /// Both branches end in base.Dispose with the same flag. In the true branch the call sits in
    /// finally, so it still runs if anything placed in the try block throws. The MarshalAs
    /// attribute declares a one-byte boolean representation for the flag.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.I1)] 
                                     bool disposing)
    {
      if(disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
      else
      {
        base.Dispose(disposing);
      };
    }
    /// <summary>
    /// Passes the flag straight to the base constructor and does nothing else; no native object is
    /// created here.
    /// </summary>
    public vtkCompressCompositer(bool donothing)
        :base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer instead of creating one. NewInstance and SafeDownCast reach
    /// this constructor with false as bConst.
    /// </summary>
    public vtkCompressCompositer(IntPtr native, bool bConst)
        :base(native, bConst)
    {
    }
    private void LateBoundOverride()
    {
    }
  }
}
