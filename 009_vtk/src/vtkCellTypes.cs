/*
 * Exposes a native cell-type table through managed methods that all follow one pattern. Each takes
 * the stored native handle m_instance, narrows it with vtkFiltering.SafeDownCast, throws
 * ApplicationException if that yields null, and forwards the arguments to the matching
 * vtkFiltering entry point. Results come back unchanged as numbers, as managed strings through
 * ANSI marshalling, or as new vtkCellTypes wrappers around returned pointers. Members that take
 * other wrappers narrow those arguments before the instance, so a failed argument cast throws
 * before any native call. Two static members translate between type ids and class names without an
 * instance, and Dispose hands all cleanup to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public unsafe class vtkCellTypes : vtkObject
  {
    /// <summary>
    /// Narrows with the same vtkFiltering.SafeDownCast that every instance member here uses, then
    /// asks vtkCommonCore.GetClassName for a char pointer and copies it into a managed string; the
    /// native text is not freed here.
    /// </summary>
    public string GetClassName()
    {
      IntPtr __Instance = this.m_instance;
      // A null from the downcast means the handle does not refer to the expected native class;
      // throwing here keeps a null pointer from reaching the native call below.
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ptr = (sbyte*) Module.Instance.vtkCommonCore.GetClassName(__basePointer);
      var __ret = Marshal.PtrToStringAnsi(new IntPtr(__ptr));
      return __ret;
    }

    /// <summary>
    /// Asks the native object for a fresh instance and wraps the returned pointer with bConst
    /// false; that pointer is not checked for null before wrapping.
    /// </summary>
    public vtkCellTypes NewInstance()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.NewInstance(__basePointer);
      var __result0 = new IntPtr(__ret);
      return new vtkCellTypes(__result0, false);
    }

    /// <summary>
    /// Narrows in two steps: first vtkCommonCore.SafeDownCast on the raw pointer of o, which throws
    /// on null, then vtkFiltering.SafeDownCast to this class.
    /// </summary>
    public static vtkCellTypes SafeDownCast(vtkObject o)
    {
      IntPtr __o = o.GetNativePointer();
      var __ptr = Module.Instance.vtkCommonCore.SafeDownCast(__o.ToPointer());
      if (__ptr == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      // This second cast is wrapped without a null check, so a null result gives the caller a
      // wrapper around IntPtr.Zero rather than an exception.
      var __ret = Module.Instance.vtkFiltering.SafeDownCast(__ptr);
      var __result0 = new IntPtr(__ret);
      return new vtkCellTypes(__result0, false);
    }

    /// <summary>
    /// Forwards sz and ext untouched to native Allocate and returns its int result as is; no range
    /// checks happen here, so zero or negative sizes reach native code.
    /// </summary>
    public int Allocate(int sz, int ext)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.Allocate(__basePointer, sz, ext);
      return __ret;
    }

    /// <summary>
    /// Forwards id, the byte type code and loc to native InsertCell; nothing is returned to the
    /// caller.
    /// </summary>
    public void InsertCell(int id, byte type, int loc)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.InsertCell(__basePointer, id, type, loc);
    }

    /// <summary>
    /// Takes no id, uses the InsertNextCell1 native entry point, and passes its int result back
    /// unchanged.
    /// </summary>
    public int InsertNextCell(byte type, int loc)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.InsertNextCell1(__basePointer, type, loc);
      return __ret;
    }

    /// <summary>
    /// Order matters: cellTypes is narrowed with SafeDownCastUnsignedCharArray, cellLocations with
    /// SafeDownCastIntArray, and only then the instance, so either wrong array type throws before
    /// this object is narrowed or changed.
    /// </summary>
    public void SetCellTypes(int ncells, vtkUnsignedCharArray cellTypes, vtkIntArray cellLocations)
    {
      IntPtr __cellTypes = cellTypes.GetNativePointer();
      var __basecellTypes = Module.Instance.vtkCommonCore.SafeDownCastUnsignedCharArray(__cellTypes.ToPointer());
      if (__basecellTypes == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr __cellLocations = cellLocations.GetNativePointer();
      var __basecellLocations = Module.Instance.vtkCommonCore.SafeDownCastIntArray(__cellLocations.ToPointer());
      if (__basecellLocations == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      // ncells is passed through with no check against either array's length.
      Module.Instance.vtkFiltering.SetCellTypes(__basePointer, ncells, __basecellTypes, __basecellLocations);
    }

    /// <summary>
    /// Forwards cellId to native GetCellLocation and returns its int result unchanged; no bounds
    /// check happens on the managed side.
    /// </summary>
    public int GetCellLocation(int cellId)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetCellLocation(__basePointer, cellId);
      return __ret;
    }

    /// <summary>
    /// Forwards cellId to native DeleteCell with no managed-side validation and no result.
    /// </summary>
    public void DeleteCell(int cellId)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.DeleteCell(__basePointer, cellId);
    }

    /// <summary>
    /// Returns the native GetNumberOfTypes count unchanged.
    /// </summary>
    public int GetNumberOfTypes()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetNumberOfTypes(__basePointer);
      return __ret;
    }

    /// <summary>
    /// Returns the native int result for the given byte code as is, not converted to bool.
    /// </summary>
    public int IsType(byte type)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.IsType(__basePointer, type);
      return __ret;
    }

    /// <summary>
    /// Forwards the byte code to native InsertNextType and returns its int result unchanged.
    /// </summary>
    public int InsertNextType(byte type)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.InsertNextType(__basePointer, type);
      return __ret;
    }

    /// <summary>
    /// Uses the GetCellType1 native entry point and returns its byte result as is.
    /// </summary>
    public byte GetCellType(int cellId)
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetCellType1(__basePointer, cellId);
      return __ret;
    }

    /// <summary>
    /// Calls native Squeeze on the narrowed pointer; no arguments and no result.
    /// </summary>
    public void Squeeze()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.Squeeze(__basePointer);
    }

    /// <summary>
    /// Calls native Reset on the narrowed pointer and returns nothing.
    /// </summary>
    public void Reset()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.Reset(__basePointer);
    }

    /// <summary>
    /// Returns the native size figure as a uint, unchanged.
    /// </summary>
    public uint GetActualMemorySize()
    {
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      var __ret = Module.Instance.vtkFiltering.GetActualMemorySize(__basePointer);
      return __ret;
    }

    /// <summary>
    /// src is narrowed before this instance, so a src of the wrong native class throws before the
    /// destination is touched; native DeepCopy then receives the destination first and the source
    /// second.
    /// </summary>
    public void DeepCopy(vtkCellTypes src)
    {
      IntPtr __src = src.GetNativePointer();
      var __basesrc = Module.Instance.vtkFiltering.SafeDownCast(__src.ToPointer());
      if (__basesrc == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      IntPtr __Instance = this.m_instance;
      var __basePointer = Module.Instance.vtkFiltering.SafeDownCast(__Instance.ToPointer());
      if (__basePointer == null)
        throw new global::System.ApplicationException("Could not downcast pointer to native class.");
      Module.Instance.vtkFiltering.DeepCopy(__basePointer, __basesrc);
    }

    /// <summary>
    /// Needs no instance. The returned char pointer is not null-checked, and
    /// Marshal.PtrToStringAnsi returns null for a null pointer, so a null native result surfaces as
    /// a null string.
    /// </summary>
    public static string GetClassNameFromTypeId(int typeId)
    {
      var __ptr = Module.Instance.vtkFiltering.GetClassNameFromTypeId(typeId);
      var __ret = Marshal.PtrToStringAnsi(new IntPtr(__ptr));
      return __ret;
    }

    /// <summary>
    /// Copies classname into an unmanaged ANSI buffer for the call and frees it right after, so the
    /// native side may read the text only during the call.
    /// </summary>
    public static int GetTypeIdFromClassName(string classname)
    {
      var __arg0 = Marshal.StringToHGlobalAnsi(classname);
      var __ret = Module.Instance.vtkFiltering.GetTypeIdFromClassName((sbyte*) __arg0.ToPointer());
      Marshal.FreeHGlobal(__arg0);
      return __ret;
    }

    /// <summary>
    /// Creates the native object with vtkFiltering.New and attaches it through SetNativePointer. If
    /// either step throws, __success stays false and the finally block disposes the base before the
    /// exception propagates.
    /// </summary>
    public unsafe vtkCellTypes() : base(false)
    {
      bool __success = false;
      try
      {
        var ___native = new IntPtr(Module.Instance.vtkFiltering.New());
        SetNativePointer(___native);
        __success = true;
      }
      finally
      {
        if (!__success)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Forwards donothing to the base without creating any native object.
    /// </summary>
    public vtkCellTypes(bool donothing) : base(donothing)
    {
      
    }

    /// <summary>
    /// Adopts an existing native pointer; NewInstance and SafeDownCast use this constructor with
    /// bConst false.
    /// </summary>
    public vtkCellTypes(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    private void ProtectedInlineMethod1()
    {
    }

    /// <summary>
    /// On the disposing path the try returns at once, but the finally still runs, so the net effect
    /// is a single base.Dispose(true); the other path forwards disposing unchanged.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          return;
        }
        finally
        {
          base.Dispose(true);
        }
      }
      else
      {
        base.Dispose(disposing);
      }
    }
  }
}
