/*
 * Managed wrapper that hands array sorting to native code through Module1 functions. Each static
 * Sort overload gets the native pointers of its managed arguments and passes them to the matching
 * native sort, so all the sorting happens on the native side. Instance members reach the native
 * object by passing m_instance through vtkSortDataArraySCCS. Constructors either create a new
 * native object or wrap a pointer that already exists.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

public class vtkSortDataArray : vtkObject
{
  public unsafe string GetClassName()
  {
    IntPtr ptr;
    sbyte* charPtr = Module1.vtkSortDataArrayGetClassName((global::vtkObjectBase*)Module1.vtkSortDataArraySCCS(m_instance));
    ptr = new IntPtr(charPtr);
    // PtrToStringAnsi copies the native ANSI text into a new managed string.
    return Marshal.PtrToStringAnsi(ptr);
  }

  public unsafe vtkSortDataArray NewInstance() {
    IntPtr ptr;
    global::vtkSortDataArray* retVal = Module1.vtkSortDataArrayNewInstance(Module1.vtkSortDataArraySCCS(m_instance));
    ptr = new IntPtr((void*)retVal);
    return new vtkSortDataArray(ptr, false);
  }

  public static unsafe vtkSortDataArray SafeDownCast(vtkObject o) {
    IntPtr ptr;
    // The o argument must not be null, since GetNativePointer is called on it directly.
    global::vtkSortDataArray* retVal = Module1.vtkSortDataArraySDC((global::vtkObjectBase*)Module1.vtkObjectGetPointer(o.GetNativePointer()));
    ptr = new IntPtr((void*)retVal);
    return new vtkSortDataArray(ptr, false);
  }

  /// <summary>
  /// Both keys and values must not be null, because their native pointers are taken before the
  /// native call.
  /// </summary>
  public static unsafe void Sort(vtkDataArray keys, vtkDataArray values) {
    global::vtkDataArray* keysRef = Module1.vtkDataArrayGetPointer(keys.GetNativePointer());
    global::vtkDataArray* valuesRef = Module1.vtkDataArrayGetPointer(values.GetNativePointer());
    Module1.vtkSortDataArraySort(keysRef, valuesRef);
  }

  public static unsafe void Sort(vtkDataArray keys, vtkIdList values) {
    global::vtkDataArray* keysRef = Module1.vtkDataArrayGetPointer(keys.GetNativePointer());
    global::vtkIdList* valuesRef = Module1.vtkIdListGetPointer(values.GetNativePointer());
    Module1.vtkSortDataArraySort(keysRef, valuesRef);
  }

  public static unsafe void Sort(vtkIdList keys, vtkDataArray values) {
    global::vtkIdList* keysRef = Module1.vtkIdListGetPointer(keys.GetNativePointer());
    global::vtkDataArray* valuesRef = Module1.vtkDataArrayGetPointer(values.GetNativePointer());
    Module1.vtkSortDataArraySort(keysRef, valuesRef);
  }

  public static unsafe void Sort(vtkIdList keys, vtkIdList values) {
    global::vtkIdList* keysRef = Module1.vtkIdListGetPointer(keys.GetNativePointer());
    global::vtkIdList* valuesRef = Module1.vtkIdListGetPointer(values.GetNativePointer());
    Module1.vtkSortDataArraySort(keysRef, valuesRef);
  }

  /// <summary>
  /// This overload and the next pass only keys, with no values array to go with them.
  /// </summary>
  public static unsafe void Sort(vtkDataArray keys) {
    Module1.vtkSortDataArraySort(Module1.vtkDataArrayGetPointer(keys.GetNativePointer()));
  }

  public static unsafe void Sort(vtkIdList keys) {
    Module1.vtkSortDataArraySort(Module1.vtkIdListGetPointer(keys.GetNativePointer()));
  }
  public unsafe vtkSortDataArray() : base(false)
  {
    bool created = false;
    // The created flag turns true only after SetNativePointer returns. If either step throws, the
    // finally block runs base.Dispose(true) before the exception goes on.
    try
    {
      IntPtr tempNativePtr = new IntPtr(Module1.vtkSortDataArrayNew());
      SetNativePointer(tempNativePtr);
      created = true;
    }
    finally
    {
      if(!created)
          base.Dispose(true);
    }
  }

  public  vtkSortDataArray([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
  {
  }

  /// <summary>
  /// Wraps an existing native pointer rather than allocating a new one; bConst goes to the base
  /// unchanged.
  /// </summary>
  public  vtkSortDataArray(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
  {
  }

  private void CsDelete()
  {
  }
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
  {
    // Both branches forward the same flag to the base, and the empty try adds no cleanup of its
    // own.
    if (disposing)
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
}

}
