/*
 * Exposes a native attribute container to managed code as a thin wrapper in which nearly every
 * method follows one path: read the inherited handle m_instance, narrow it through a native
 * helper, throw ApplicationException if that yields zero, forward the arguments to one native
 * entry point, and wrap any returned pointer in a new managed object. Object arguments are
 * narrowed the same way, before the instance itself, so a bad argument is reported first. String
 * arguments are copied into unmanaged ANSI memory for the length of one native call and freed
 * right after it. Most members form per-attribute groups (set an array, mark one active by name,
 * fetch by name or current, get and set copy flags), plus allocation, copy and interpolation
 * passes that read from other containers. Construction either creates a native object or wraps a
 * pointer it is given, and disposal runs a managed step and then defers to the base class.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{

/// <summary>
/// Inherits m_instance, GetNativePointer, SetNativePointer and Dispose from vtkFieldData. No typed
/// native pointer is cached here: each instance method narrows the stored handle again on every
/// call, so a method's first native call is always that narrowing step.
/// </summary>
public class vtkDataSetAttributes : vtkFieldData {
  /// <summary>
  /// Narrows the handle, gets a char pointer from the native side and builds a managed string from
  /// it. Only the managed copy belongs to the caller; the native buffer is read but never freed by
  /// this method.
  /// </summary>
  public unsafe  string GetClassName() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    sbyte* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    // A zero result stops the method with ApplicationException, so the native call that follows
    // never receives a zero self pointer. Every instance method in the class opens with this same
    // check.
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.vo((global::vtkObjectBase*)self);
    resultPtr = new IntPtr(result);
    // Reads ANSI bytes up to the first zero byte. For example, a native buffer holding four
    // letters and a terminating zero becomes a four-character string. A zero pointer gives null
    // instead of throwing.
    return Marshal.PtrToStringAnsi(resultPtr);
  }
  /// <summary>
  /// Passes the narrowed self pointer to a native call and wraps the pointer that comes back in a
  /// new managed object of this type. As with every wrapper this class returns, bConst is false.
  /// </summary>
  public unsafe  vtkDataSetAttributes NewInstance() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataSetAttributes* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.aln(self);
    resultPtr = new IntPtr(result);
    return new vtkDataSetAttributes(resultPtr, false);
  }
  /// <summary>
  /// A null o throws NullReferenceException at GetNativePointer before any native call. An object
  /// that is no vtkObject throws ApplicationException; one of another class returns null.
  /// </summary>
  public static unsafe  vtkDataSetAttributes SafeDownCast(vtkObject o) {
    global::vtkObject* obj;
    IntPtr resultPtr;
    global::vtkDataSetAttributes* result;
    // The method is static and uses no m_instance, so the only native pointer involved comes from
    // the argument o.
    var objHandle = o.GetNativePointer();
    // The argument is first narrowed to the base type, then narrowed again to this type. Each
    // step is checked for zero.
    obj = global::Module1.wj((global::vtkObjectBase*)objHandle.ToPointer());
    if ((nint)obj == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // The second downcast is checked for zero as well, so no result wrapping a zero pointer is
    // returned here.
    result = global::Module1.alm((global::vtkObjectBase*)obj);
    if ((nint)result == 0) {
        return null;
    }
    resultPtr = new IntPtr(result);
    return new vtkDataSetAttributes(resultPtr, false);
  }
  /// <summary>
  /// The array is narrowed before this instance. A wrong array type throws before the instance
  /// check runs, and a null da throws NullReferenceException at GetNativePointer. The native int
  /// status comes back to the caller unchanged, and nothing is allocated that must be freed.
  /// </summary>
  public unsafe  int SetScalars(vtkDataArray da) {
    global::vtkDataSetAttributes* self;
    global::vtkDataArray* array;
    var arrayHandle = da.GetNativePointer();
    array = global::Module1.zu((global::vtkObjectBase*)arrayHandle.ToPointer());
    if ((nint)array == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.alr(self, array);
  }
  /// <summary>
  /// Copies name into unmanaged ANSI memory before the narrowing step. For example, "Temp" becomes
  /// five bytes: four characters and a terminating zero. The native int status is held in a local
  /// so the buffer can be freed before the method returns it.
  /// </summary>
  public unsafe  int SetActiveScalars(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.als(self, nativeName);
    // Rebuilds the pointer from nativeName for FreeHGlobal; it is the same address that nameHandle
    // held. The free comes after the native call because that call receives the buffer's address,
    // not a copy of the text.
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// Looks up an array by name through the same temporary ANSI buffer used by SetActiveScalars. The
  /// buffer is freed before the result is wrapped; this works because only the returned array
  /// pointer is used after the native call.
  /// </summary>
  public unsafe  vtkDataArray GetScalars(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr resultPtr;
    IntPtr namePtr;
    global::vtkDataArray* result;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.alt(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    resultPtr = new IntPtr(result);
    // Wraps the result in a new vtkDataArray with bConst false. The wrapper is built from whatever
    // pointer came back, and no zero check is made here.
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Shares its native entry point with the named overload but passes no name, so it allocates no
  /// unmanaged memory. Each call builds a fresh wrapper, so two calls give two distinct managed
  /// objects even when the native pointer is the same.
  /// </summary>
  public unsafe  vtkDataArray GetScalars() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.alt(self);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Same sequence as SetScalars (array narrowed first, then self) but forwards to the vector entry
  /// point. The int status is passed straight through.
  /// </summary>
  public unsafe  int SetVectors(vtkDataArray da) {
    global::vtkDataSetAttributes* self;
    global::vtkDataArray* array;
    var arrayHandle = da.GetNativePointer();
    array = global::Module1.zu((global::vtkObjectBase*)arrayHandle.ToPointer());
    if ((nint)array == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.alu(self, array);
  }
  /// <summary>
  /// Marks the active vectors by name. It uses a temporary ANSI buffer that is allocated before the
  /// narrowing check and freed once the native call returns.
  /// </summary>
  public unsafe  int SetActiveVectors(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.alv(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// Named lookup for vectors. The name buffer lives only across the native call, and the result is
  /// wrapped with bConst false.
  /// </summary>
  public unsafe  vtkDataArray GetVectors(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr resultPtr;
    IntPtr namePtr;
    global::vtkDataArray* result;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.alw(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Unnamed vector lookup. It makes no allocation and returns a new vtkDataArray wrapper on every
  /// call.
  /// </summary>
  public unsafe  vtkDataArray GetVectors() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.alw(self);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Normals setter with the scalar setter's order of checks: argument first, instance second, then
  /// one native call whose int result is returned as is.
  /// </summary>
  public unsafe  int SetNormals(vtkDataArray da) {
    global::vtkDataSetAttributes* self;
    global::vtkDataArray* array;
    var arrayHandle = da.GetNativePointer();
    array = global::Module1.zu((global::vtkObjectBase*)arrayHandle.ToPointer());
    if ((nint)array == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.alx(self, array);
  }
  /// <summary>
  /// Sets the active normals by name. The buffer is copied in before the instance is checked and
  /// freed after the native call.
  /// </summary>
  public unsafe  int SetActiveNormals(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.aly(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// Fetches normals by name. The name buffer is freed before the returned pointer is wrapped,
  /// since only that pointer is needed afterwards.
  /// </summary>
  public unsafe  vtkDataArray GetNormals(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr resultPtr;
    IntPtr namePtr;
    global::vtkDataArray* result;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.alz(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Unnamed normals lookup. It calls the same native entry point as the named overload, with only
  /// the self pointer.
  /// </summary>
  public unsafe  vtkDataArray GetNormals() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.alz(self);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Texture-coordinate setter. It narrows da with the same helper used by every vtkDataArray
  /// setter here, then narrows self, then returns the native status.
  /// </summary>
  public unsafe  int SetTCoords(vtkDataArray da) {
    global::vtkDataSetAttributes* self;
    global::vtkDataArray* array;
    var arrayHandle = da.GetNativePointer();
    array = global::Module1.zu((global::vtkObjectBase*)arrayHandle.ToPointer());
    if ((nint)array == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.ama(self, array);
  }
  /// <summary>
  /// Marks the active texture coordinates by name through a temporary ANSI buffer that lasts only
  /// for the one native call.
  /// </summary>
  public unsafe  int SetActiveTCoords(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.amb(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// Named texture-coordinate lookup. The result is wrapped with bConst false whatever pointer the
  /// native call returned.
  /// </summary>
  public unsafe  vtkDataArray GetTCoords(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr resultPtr;
    IntPtr namePtr;
    global::vtkDataArray* result;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.amc(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Unnamed texture-coordinate lookup, with no unmanaged allocation.
  /// </summary>
  public unsafe  vtkDataArray GetTCoords() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.amc(self);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Tensor setter. Argument and instance are narrowed in that order before the single native call,
  /// whose status is returned unchanged.
  /// </summary>
  public unsafe  int SetTensors(vtkDataArray da) {
    global::vtkDataSetAttributes* self;
    global::vtkDataArray* array;
    var arrayHandle = da.GetNativePointer();
    array = global::Module1.zu((global::vtkObjectBase*)arrayHandle.ToPointer());
    if ((nint)array == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.amd(self, array);
  }
  /// <summary>
  /// Sets the active tensors by name. The ANSI copy is freed after the call, and the status is then
  /// returned.
  /// </summary>
  public unsafe  int SetActiveTensors(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.ame(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// Named tensor lookup. It follows the named-lookup pattern: allocate, narrow, call, free, wrap.
  /// </summary>
  public unsafe  vtkDataArray GetTensors(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr resultPtr;
    IntPtr namePtr;
    global::vtkDataArray* result;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.amf(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Unnamed tensor lookup. It returns a new vtkDataArray wrapper each time.
  /// </summary>
  public unsafe  vtkDataArray GetTensors() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.amf(self);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Global-id setter. It takes a vtkDataArray like the setters above, and this is the last group
  /// in the class that does.
  /// </summary>
  public unsafe  int SetGlobalIds(vtkDataArray da) {
    global::vtkDataSetAttributes* self;
    global::vtkDataArray* array;
    var arrayHandle = da.GetNativePointer();
    array = global::Module1.zu((global::vtkObjectBase*)arrayHandle.ToPointer());
    if ((nint)array == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.amg(self, array);
  }
  /// <summary>
  /// Sets the active global ids by name using the temporary-buffer pattern.
  /// </summary>
  public unsafe  int SetActiveGlobalIds(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.amh(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// Named global-id lookup. The name buffer is freed before the returned pointer is wrapped.
  /// </summary>
  public unsafe  vtkDataArray GetGlobalIds(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr resultPtr;
    IntPtr namePtr;
    global::vtkDataArray* result;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.ami(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Unnamed global-id lookup, with no allocation.
  /// </summary>
  public unsafe  vtkDataArray GetGlobalIds() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.ami(self);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Unlike the other setters, this one takes a vtkAbstractArray and narrows it with a different
  /// helper. A vtkAbstractArray that is not a vtkDataArray can therefore be passed here.
  /// </summary>
  public unsafe  int SetPedigreeIds(vtkAbstractArray da) {
    global::vtkDataSetAttributes* self;
    global::vtkAbstractArray* array;
    var arrayHandle = da.GetNativePointer();
    array = global::Module1.all((global::vtkObjectBase*)arrayHandle.ToPointer());
    if ((nint)array == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.amj(self, array);
  }
  /// <summary>
  /// Sets the active pedigree ids by name. The buffer is freed after the native call, and the
  /// status is returned.
  /// </summary>
  public unsafe  int SetActivePedigreeIds(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.amk(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// The pedigree-id lookups return vtkAbstractArray wrappers rather than vtkDataArray, which
  /// matches the argument type of SetPedigreeIds.
  /// </summary>
  public unsafe  vtkAbstractArray GetPedigreeIds(string name) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr resultPtr;
    IntPtr namePtr;
    global::vtkAbstractArray* result;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.aml(self, nativeName);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    resultPtr = new IntPtr(result);
    return new vtkAbstractArray(resultPtr, false);
  }
  /// <summary>
  /// Unnamed pedigree-id lookup. It wraps the result as vtkAbstractArray with bConst false.
  /// </summary>
  public unsafe  vtkAbstractArray GetPedigreeIds() {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkAbstractArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.aml(self);
    resultPtr = new IntPtr(result);
    return new vtkAbstractArray(resultPtr, false);
  }
  /// <summary>
  /// Selects an array by position. C# overload resolution picks this form for an int first
  /// argument, for example SetActiveAttribute(2, t), and the name form for a string. Both forms
  /// reach the same native entry point.
  /// </summary>
  public unsafe  int SetActiveAttribute(int index, int attributeType) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    // index and attributeType are forwarded unchanged; no range check happens in managed code.
    return global::Module1.amm(self, index, attributeType);
  }
  /// <summary>
  /// Selects an array by name instead of position. The name travels through the temporary ANSI
  /// buffer, which is freed before the status is returned.
  /// </summary>
  public unsafe  int SetActiveAttribute(string name, int attributeType) {
    global::vtkDataSetAttributes* self;
    sbyte* nativeName;
    IntPtr namePtr;
    var nameHandle = Marshal.StringToHGlobalAnsi(name);
    nativeName = (sbyte*)nameHandle.ToPointer();
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    int status = global::Module1.amm(self, nativeName, attributeType);
    namePtr = new IntPtr(nativeName);
    Marshal.FreeHGlobal(namePtr);
    return status;
  }
  /// <summary>
  /// Passes idx through unchanged and returns the native int as is. No bounds check happens on the
  /// managed side.
  /// </summary>
  public unsafe  int IsArrayAnAttribute(int idx) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.amo(self, idx);
  }
  /// <summary>
  /// Fetches an array by attribute type and wraps it as vtkDataArray. GetAbstractAttribute is the
  /// counterpart that returns the wider vtkAbstractArray type.
  /// </summary>
  public unsafe  vtkDataArray GetAttribute(int attributeType) {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkDataArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.amp(self, attributeType);
    resultPtr = new IntPtr(result);
    return new vtkDataArray(resultPtr, false);
  }
  /// <summary>
  /// Uses a separate native entry point from GetAttribute and wraps the result as vtkAbstractArray,
  /// again with bConst false.
  /// </summary>
  public unsafe  vtkAbstractArray GetAbstractAttribute(int attributeType) {
    global::vtkDataSetAttributes* self;
    IntPtr resultPtr;
    global::vtkAbstractArray* result;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    result = global::Module1.amq(self, attributeType);
    resultPtr = new IntPtr(result);
    return new vtkAbstractArray(resultPtr, false);
  }
  /// <summary>
  /// Static and instance-free, so there is no narrowing step and no ApplicationException path. The
  /// int is passed as is, and the returned char pointer is copied into a managed string.
  /// </summary>
  public static unsafe  string GetAttributeTypeAsString(int attributeType) {
    IntPtr textPtr;
    sbyte* text;
    text = global::Module1.amr(attributeType);
    textPtr = new IntPtr(text);
    return Marshal.PtrToStringAnsi(textPtr);
  }
  /// <summary>
  /// Same shape as GetAttributeTypeAsString but calls a different native entry point. The native
  /// buffer is read and never freed here.
  /// </summary>
  public static unsafe  string GetLongAttributeTypeAsString(int attributeType) {
    IntPtr textPtr;
    sbyte* text;
    text = global::Module1.ams(attributeType);
    textPtr = new IntPtr(text);
    return Marshal.PtrToStringAnsi(textPtr);
  }
  /// <summary>
  /// Forwards all three ints unchanged and returns nothing, so the caller gets no status from this
  /// call.
  /// </summary>
  public unsafe  void SetCopyAttribute(int index, int value, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.amt(self, index, value, ctypeALLCOPY);
  }
  /// <summary>
  /// Copy-flag setter for scalars. i and ctypeALLCOPY go to the native side as given, and the call
  /// has no return value.
  /// </summary>
  public unsafe  void SetCopyScalars(int i, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.amu(self, i, ctypeALLCOPY);
  }
  /// <summary>
  /// Reads the scalar copy flag. It takes only ctypeALLCOPY, the same second argument that
  /// SetCopyScalars takes, and returns the native int unchanged.
  /// </summary>
  public unsafe  int GetCopyScalars(int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.amv(self, ctypeALLCOPY);
  }
  /// <summary>
  /// Copy-flag setter for vectors. It has the same two-int shape as SetCopyScalars.
  /// </summary>
  public unsafe  void SetCopyVectors(int i, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.amw(self, i, ctypeALLCOPY);
  }
  /// <summary>
  /// Reads the vector copy flag for the given ctypeALLCOPY value.
  /// </summary>
  public unsafe  int GetCopyVectors(int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.amx(self, ctypeALLCOPY);
  }
  /// <summary>
  /// Copy-flag setter for normals, with arguments forwarded unchanged.
  /// </summary>
  public unsafe  void SetCopyNormals(int i, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.amy(self, i, ctypeALLCOPY);
  }
  /// <summary>
  /// Reads the normals copy flag. The int comes straight from the native call.
  /// </summary>
  public unsafe  int GetCopyNormals(int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.amz(self, ctypeALLCOPY);
  }
  /// <summary>
  /// Copy-flag setter for texture coordinates.
  /// </summary>
  public unsafe  void SetCopyTCoords(int i, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.ana(self, i, ctypeALLCOPY);
  }
  /// <summary>
  /// Reads the texture-coordinate copy flag for the given ctypeALLCOPY.
  /// </summary>
  public unsafe  int GetCopyTCoords(int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.anb(self, ctypeALLCOPY);
  }
  /// <summary>
  /// Copy-flag setter for tensors, with no managed validation of i.
  /// </summary>
  public unsafe  void SetCopyTensors(int i, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.anc(self, i, ctypeALLCOPY);
  }
  /// <summary>
  /// Reads the tensor copy flag.
  /// </summary>
  public unsafe  int GetCopyTensors(int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.ane(self, ctypeALLCOPY);
  }
  /// <summary>
  /// Copy-flag setter for global ids.
  /// </summary>
  public unsafe  void SetCopyGlobalIds(int i, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.anf(self, i, ctypeALLCOPY);
  }
  /// <summary>
  /// Reads the global-id copy flag.
  /// </summary>
  public unsafe  int GetCopyGlobalIds(int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.ang(self, ctypeALLCOPY);
  }
  /// <summary>
  /// Copy-flag setter for pedigree ids. It takes plain ints like the other copy-flag setters, even
  /// though the pedigree arrays themselves are vtkAbstractArray.
  /// </summary>
  public unsafe  void SetCopyPedigreeIds(int i, int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.anh(self, i, ctypeALLCOPY);
  }
  /// <summary>
  /// Reads the pedigree-id copy flag. This is the last of the copy-flag pairs.
  /// </summary>
  public unsafe  int GetCopyPedigreeIds(int ctypeALLCOPY) {
    global::vtkDataSetAttributes* self;
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    return global::Module1.ani(self, ctypeALLCOPY);
  }
  /// <summary>
  /// The source pd is narrowed with the same helper as self, so it must be of this native type. A
  /// null pd throws NullReferenceException before any native call. sze, ext and shallowCopyArrays
  /// are forwarded unchanged.
  /// </summary>
  public unsafe  void CopyAllocate(vtkDataSetAttributes pd, int sze, int ext, int shallowCopyArrays) {
    global::vtkDataSetAttributes* self;
    global::vtkDataSetAttributes* source;
    var sourceHandle = pd.GetNativePointer();
    source = global::Module1.alm((global::vtkObjectBase*)sourceHandle.ToPointer());
    if ((nint)source == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.alo(self, source, sze, ext, shallowCopyArrays);
  }
  /// <summary>
  /// Same as the four-argument overload but passes only source, sze and ext to the native call,
  /// leaving out shallowCopyArrays.
  /// </summary>
  public unsafe  void CopyAllocate(vtkDataSetAttributes pd, int sze, int ext) {
    global::vtkDataSetAttributes* self;
    global::vtkDataSetAttributes* source;
    var sourceHandle = pd.GetNativePointer();
    source = global::Module1.alm((global::vtkObjectBase*)sourceHandle.ToPointer());
    if ((nint)source == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.alo(self, source, sze, ext);
  }
  /// <summary>
  /// Narrows fromPd, then self, then passes fromId and toId unchanged. Copying a container into
  /// itself is not prevented here, since fromPd may be this very object.
  /// </summary>
  public unsafe  void CopyData(vtkDataSetAttributes fromPd, int fromId, int toId) {
    global::vtkDataSetAttributes* self;
    global::vtkDataSetAttributes* source;
    var sourceHandle = fromPd.GetNativePointer();
    source = global::Module1.alm((global::vtkObjectBase*)sourceHandle.ToPointer());
    if ((nint)source == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.ank(self, source, fromId, toId);
  }
  /// <summary>
  /// Narrows three pointers in a fixed order: fromData, then toData, then this instance. A failure
  /// in fromData is therefore reported even when toData is also bad.
  /// </summary>
  public unsafe  void CopyTuple(vtkAbstractArray fromData, vtkAbstractArray toData, int fromId, int toId) {
    global::vtkDataSetAttributes* self;
    global::vtkAbstractArray* toArray;
    global::vtkAbstractArray* fromArray;
    var fromHandle = fromData.GetNativePointer();
    fromArray = global::Module1.all((global::vtkObjectBase*)fromHandle.ToPointer());
    if ((nint)fromArray == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var toHandle = toData.GetNativePointer();
    toArray = global::Module1.all((global::vtkObjectBase*)toHandle.ToPointer());
    if ((nint)toArray == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.anl(self, fromArray, toArray, fromId, toId);
  }
  /// <summary>
  /// Mirrors the four-argument CopyAllocate but calls the interpolation allocation entry point. pd
  /// is narrowed before self.
  /// </summary>
  public unsafe  void InterpolateAllocate(vtkDataSetAttributes pd, int sze, int ext, int shallowCopyArrays) {
    global::vtkDataSetAttributes* self;
    global::vtkDataSetAttributes* source;
    var sourceHandle = pd.GetNativePointer();
    source = global::Module1.alm((global::vtkObjectBase*)sourceHandle.ToPointer());
    if ((nint)source == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.alp(self, source, sze, ext, shallowCopyArrays);
  }
  /// <summary>
  /// Three-argument form of InterpolateAllocate. It leaves out shallowCopyArrays just as the
  /// matching CopyAllocate overload does.
  /// </summary>
  public unsafe  void InterpolateAllocate(vtkDataSetAttributes pd, int sze, int ext) {
    global::vtkDataSetAttributes* self;
    global::vtkDataSetAttributes* source;
    var sourceHandle = pd.GetNativePointer();
    source = global::Module1.alm((global::vtkObjectBase*)sourceHandle.ToPointer());
    if ((nint)source == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.alp(self, source, sze, ext);
  }
  /// <summary>
  /// Passes t through unchanged, with no clamping in managed code. For example, 0.25 reaches the
  /// native call as 0.25, together with p1 and p2 as given.
  /// </summary>
  public unsafe  void InterpolateEdge(vtkDataSetAttributes fromPd, int toId, int p1, int p2, double t) {
    global::vtkDataSetAttributes* self;
    global::vtkDataSetAttributes* source;
    var sourceHandle = fromPd.GetNativePointer();
    source = global::Module1.alm((global::vtkObjectBase*)sourceHandle.ToPointer());
    if ((nint)source == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.ann(self, source, toId, p1, p2, t);
  }
  /// <summary>
  /// Narrows from1, then from2, then self, so exceptions follow that order. id and t are forwarded
  /// as given.
  /// </summary>
  public unsafe  void InterpolateTime(vtkDataSetAttributes from1, vtkDataSetAttributes from2, int id, double t) {
    global::vtkDataSetAttributes* self;
    global::vtkDataSetAttributes* second;
    global::vtkDataSetAttributes* first;
    var firstHandle = from1.GetNativePointer();
    first = global::Module1.alm((global::vtkObjectBase*)firstHandle.ToPointer());
    if ((nint)first == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var secondHandle = from2.GetNativePointer();
    second = global::Module1.alm((global::vtkObjectBase*)secondHandle.ToPointer());
    if ((nint)second == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    var instance = m_instance;
    self = global::Module1.alm((global::vtkObjectBase*)instance.ToPointer());
    if ((nint)self == 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
    }
    global::Module1.ano(self, first, second, id, t);
  }
  /// <summary>
  /// Passes false to the base constructor, then creates the native object and stores its pointer.
  /// If creation or SetNativePointer throws, created stays false and the finally block calls
  /// base.Dispose(true) before the exception propagates.
  /// </summary>
  public unsafe  vtkDataSetAttributes() : base(false) {
    bool created = false;
    try {
      IntPtr nativeObject = new IntPtr(global::Module1.alq());
      base.SetNativePointer(nativeObject);
      created = true;
    } finally {
      if (!created) {
        base.Dispose(true);
      }
    }
  }
  /// <summary>
  /// Only forwards donothing to the base class. No native object is created here.
  /// </summary>
  public vtkDataSetAttributes([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
  }
  /// <summary>
  /// Wraps a native pointer the caller already has. Every wrapper this class returns is built
  /// through this constructor with bConst false.
  /// </summary>
  public vtkDataSetAttributes(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
  }
  private void ReleaseManaged() {
  }
  /// <summary>
  /// When disposing is true, the managed step runs inside try so that base.Dispose(true) still runs
  /// if it throws. When disposing is false, only base.Dispose(false) runs and the managed step is
  /// skipped.
  /// </summary>
  protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
    if (disposing) {
      try {
        ReleaseManaged();
      } finally {
        base.Dispose(true);
      }
    } else {
      base.Dispose(false);
    }
  }
}
}
