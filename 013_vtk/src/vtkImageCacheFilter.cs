/*
 * Wraps a native image cache filter, exposing class-name, new-instance and downcast helpers plus a
 * get/set pair for the cache size. Each instance method resolves the native pointer from
 * m_instance through the type-specific downcast, throws ApplicationException on zero, and then
 * forwards to one Module1 export. SafeDownCast differs: after the generic vtkObject check it
 * returns null when the object is not this native type. Construction creates the native object,
 * stores it with SetNativePointer, and disposes it if that fails.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

public unsafe class vtkImageCacheFilter : vtkImageAlgorithm
{
  #region Methods

  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new string GetClassName()
  {
    // A zero here means m_instance is not a native cache filter, so nothing is forwarded.
    IntPtr nativeThis = Module1.vtkImageCacheFilter_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempstr = Module1.vtkImageCacheFilter_GetClassName_01(nativeThis);
    return Marshal.PtrToStringAnsi(tempstr);
  }

  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public new vtkImageCacheFilter NewInstance()
  {
    IntPtr nativeThis = Module1.vtkImageCacheFilter_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    IntPtr tempVal = Module1.vtkImageCacheFilter_NewInstance_02(nativeThis);
    return new vtkImageCacheFilter(tempVal, false);
  }


  /// <summary>
  ///  Standard VTK Type revision macros.
  /// </summary>
  public static new vtkImageCacheFilter SafeDownCast(vtkObject o)
  {
    // A null o throws NullReferenceException before any native call.
    IntPtr temp = o.GetNativePointer();
    IntPtr nativeObject = Module1.vtkObject_SafeDownCast(temp);
    if(nativeObject == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // A zero result means the object is not this native type, so null is returned.
    IntPtr tempVal = Module1.vtkImageCacheFilter_SafeDownCast_03(nativeObject);
    if(tempVal == IntPtr.Zero)
      return null;
    // Only a nonzero pointer reaches this line, and it is wrapped with bConst false.
    return new vtkImageCacheFilter(tempVal, false);
  }


  /// <summary>
  ///  Set the size of the cache.
  /// </summary>
  public void SetCacheSize(int size)
  {
    IntPtr nativeThis = Module1.vtkImageCacheFilter_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    // size is forwarded unchanged, and GetCacheSize reads back the value held on the native side.
    Module1.vtkImageCacheFilter_SetCacheSize_04(nativeThis, size);
  }

  /// <summary>
  ///  Get the size of the cache.
  /// </summary>
  public int GetCacheSize()
  {
    IntPtr nativeThis = Module1.vtkImageCacheFilter_SafeDownCast_03(m_instance);
    if(nativeThis == IntPtr.Zero)
      throw new ApplicationException("Could not downcast pointer to native class.");

    return Module1.vtkImageCacheFilter_GetCacheSize_05(nativeThis);
  }


  #endregion



  #region Constructors andf Destructors

  ///<summary>
  ///  Construct instances of vtkImageCacheFilter.
  /// </summary>
  public vtkImageCacheFilter()
   : base(false)
  {
    bool success = false;
    try{
      IntPtr temp = new IntPtr(Module1.vtkImageCacheFilter_New_06());
      SetNativePointer(temp);
      success = true;
    }
    finally{
      // If creation or SetNativePointer throws, the object is disposed before the exception
      // propagates.
      if(!success)
       Dispose(true);
    }
  }

  public vtkImageCacheFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
   : base(donothing){
  }

  /// <summary>
  /// Wraps an existing native pointer, as NewInstance and SafeDownCast do with bConst false.
  /// </summary>
  public vtkImageCacheFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
   : base(native, bConst)
  {
  }

  #endregion

  #region Base Handler

  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
  {
    // The empty try adds no cache-specific cleanup. Both branches pass their flag on to the base
    // class.
    if(A_0)
    {
      try
      {
        
      }
      finally
      {
        base.Dispose(true);
      }
    }
    else
     base.Dispose(false);
  }

  #endregion

}

}
