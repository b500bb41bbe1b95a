/*
 * Wraps native VTK input/output classes for .NET by forwarding calls through unmanaged pointers to
 * functions on Module1. Each wrapper keeps its native object in the inherited m_instance. Instance
 * methods first convert that pointer to the class's own native type with the matching Module1
 * ToPtr function and throw ApplicationException if the result is zero; only then do they call the
 * Module1 function for the operation. Strings go out as ANSI copies in unmanaged memory that are
 * freed after the call, and come back through Marshal.PtrToStringAnsi. Parameterless constructors
 * create the native object and store it with SetNativePointer, while NewInstance and SafeDownCast
 * wrap pointers that already exist.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace vtk
{
/// <summary>
/// Wrapper whose static calls, GetMaterial and GetNumberOfMaterials, need no instance; only the
/// instance methods read m_instance.
/// </summary>
public class vtkMaterialLibrary : vtkObject{
/// <summary>
/// Converts m_instance to this native type, then casts it back to the base pointer type because the
/// shared Module1.GetClassName takes that type; the returned ANSI characters are copied into a
/// managed string, and a zero pointer gives null.
/// </summary>
public unsafe string GetClassName() {
    global::vtkMaterialLibrary* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    // A zero result stops the method with an exception before any native call, so a wrong or empty
    // pointer is never passed on.
    __native0 = Module1.vtkMaterialLibraryToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.GetClassName((global::vtkObjectBase*)__native0);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}



/// <summary>
/// Asks the native object for a new object of its own type and wraps that pointer in a separate
/// managed wrapper with bConst false.
/// </summary>
public unsafe vtkMaterialLibrary NewInstance()
{
    global::vtkMaterialLibrary* __native0;
    System.IntPtr tmp0_ret;
    global::vtkMaterialLibrary* ret;
    __native0 = Module1.vtkMaterialLibraryToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMaterialLibrary_NewInstance(__native0);
    tmp0_ret = new System.IntPtr(ret);
    return new vtkMaterialLibrary(tmp0_ret, false);
}

/// <summary>
/// Converts in two steps: first o's native pointer to the common object type, throwing if that
/// gives zero, then to this class's type; passing null for o throws NullReferenceException at
/// GetNativePointer.
/// </summary>
public new static unsafe vtkMaterialLibrary SafeDownCast(vtkObject o)
{
    global::vtkObject* __native1;
    global::vtkObject* tmp1;
    System.IntPtr tmp1_ret;
    global::vtkMaterialLibrary* ret;
    // Because the method is declared new and static, the type named at the call site decides which
    // SafeDownCast runs, not the runtime type of o.
    tmp1 = Module1.vtkObjectToPtr((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer()));
    if ((System.IntPtr)tmp1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    __native1 = tmp1;
    // This result is checked, so an object of a different native type yields null rather than a
    // wrapper whose pointer is zero.
    ret = Module1.vtkMaterialLibraryToPtr((global::vtkObjectBase*)__native1);
    if ((System.IntPtr)ret == System.IntPtr.Zero)
        return null;
    tmp1_ret = new System.IntPtr(ret);
    return new vtkMaterialLibrary(tmp1_ret, false);
}

/// <summary>
/// Copies name into an unmanaged ANSI buffer, passes it to the native call, and frees it
/// afterwards; the returned characters are then copied into a managed string, and the returned
/// pointer itself is not freed here.
/// </summary>
public static unsafe string GetMaterial(string name)
{
    sbyte* arg0 = (sbyte*)System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name).ToPointer();
    sbyte* __ret = Module1.vtkMaterialLibrary_GetMaterial(arg0);
    System.IntPtr retPtr = new System.IntPtr(__ret);
    System.IntPtr namePtr = new System.IntPtr(arg0);
    // The free must come after the native call, because arg0 has to stay valid for the whole call.
    System.Runtime.InteropServices.Marshal.FreeHGlobal(namePtr);
    return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retPtr);
}

/// <summary>
/// Static, so no native object is involved and there is no downcast check; the native count is
/// returned unchanged as a uint.
/// </summary>
public static uint GetNumberOfMaterials()
{
    uint __ret = Module1.vtkMaterialLibrary_GetNumberOfMaterials();
    return __ret;
}



    /// <summary>
    /// Calls base(false), then creates the native object with Module1.vtkMaterialLibrary_new and
    /// stores it with SetNativePointer.
    /// </summary>
    public unsafe vtkMaterialLibrary() : base(false)
    {
        // created becomes true only after SetNativePointer returns; if the native creation or the
        // store throws, the finally block sees false and passes the half-built wrapper to
        // base.Dispose(true) before the exception leaves the constructor.
        bool created = false;
        try {
            
    global::vtkMaterialLibrary* ret = Module1.vtkMaterialLibrary_new();
    System.IntPtr tmp_ret = new System.IntPtr(ret);
    base.SetNativePointer(tmp_ret);
    created = true;
    
        }
        finally {
            if (!created)
                base.Dispose(true);
        }
    }

    /// <summary>
    /// Passes donothing straight to the base constructor and creates no native object itself.
    /// </summary>
    public vtkMaterialLibrary(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast use this form with bConst
    /// false.
    /// </summary>
    public vtkMaterialLibrary(System.IntPtr native, bool bConst):base(native, bConst)
    {
    }
    
    
    
    // Overridden Dispose method to clean up unmanaged resources.
    protected override void Dispose(bool disposing) {
          // When disposing is true, the return inside try still runs the finally block, so
          // base.Dispose(true) runs and the base.Dispose(false) at the end is skipped; only a call
          // with disposing false reaches that last line.
          if(disposing)
          {
              try {
                  return;
              }
              finally {
                 base.Dispose(true);
              }
          }//if true

        base.Dispose(false);
    }
}
/// <summary>
/// Wrapper with byte-order and locator calls in addition to the common class-name, instance and
/// downcast members.
/// </summary>
public class vtkMCubesReader : vtkPolyDataAlgorithm{
/// <summary>
/// Follows the same downcast, cast-back and copy steps as the other GetClassName methods; the
/// result is a managed copy of the native characters.
/// </summary>
public unsafe string GetClassName() {
    global::vtkMCubesReader* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.GetClassName((global::vtkObjectBase*)__native0);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}



/// <summary>
/// The new native object comes from the current one through Module1.vtkMCubesReader_NewInstance and
/// gets its own wrapper.
/// </summary>
public unsafe vtkMCubesReader NewInstance()
{
    global::vtkMCubesReader* __native0;
    System.IntPtr tmp0_ret;
    global::vtkMCubesReader* ret;
    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMCubesReader_NewInstance(__native0);
    tmp0_ret = new System.IntPtr(ret);
    return new vtkMCubesReader(tmp0_ret, false);
}

/// <summary>
/// The first conversion result is checked for zero; the second conversion result is wrapped
/// directly with bConst false.
/// </summary>
public new static unsafe vtkMCubesReader SafeDownCast(vtkObject o)
{
    global::vtkObject* __native1;
    global::vtkObject* tmp1;
    System.IntPtr tmp1_ret;
    global::vtkMCubesReader* ret;
    tmp1 = Module1.vtkObjectToPtr((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer()));
    if ((System.IntPtr)tmp1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    __native1 = tmp1;
    ret = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)__native1);
    tmp1_ret = new System.IntPtr(ret);
    return new vtkMCubesReader(tmp1_ret, false);
}

/// <summary>
/// Takes no argument and forwards after the downcast check; the stored value is visible only
/// through the native getters below.
/// </summary>
public unsafe void SetDataByteOrderToBigEndian()
{
    global::vtkMCubesReader* __native0;
    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkMCubesReader_SetDataByteOrderToBigEndian(__native0);
}

/// <summary>
/// Works like SetDataByteOrderToBigEndian: the native call receives only the downcast pointer.
/// </summary>
public unsafe void SetDataByteOrderToLittleEndian()
{
    global::vtkMCubesReader* __native0;
    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkMCubesReader_SetDataByteOrderToLittleEndian(__native0);
}

/// <summary>
/// Returns the native int unchanged; this wrapper applies no mapping to named constants.
/// </summary>
public unsafe int GetDataByteOrder()
{
    global::vtkMCubesReader* __native0;
    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMCubesReader_GetDataByteOrder(__native0);
    return ret;
}

/// <summary>
/// arg0 is forwarded as is, with no range check here, so any int reaches the native setter.
/// </summary>
public unsafe void SetDataByteOrder(int arg0)
{
    global::vtkMCubesReader* __native1;
    __native1 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkMCubesReader_SetDataByteOrder(__native1, arg0);
}

/// <summary>
/// Copies the native string into a managed string; the native pointer is neither kept nor freed.
/// </summary>
public unsafe string GetDataByteOrderAsString()
{
    global::vtkMCubesReader* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMCubesReader_GetDataByteOrderAsString(__native0);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}

/// <summary>
/// Converts locator before this instance, and either zero result throws before the native call, so
/// a failed conversion leaves the native side unchanged; a null locator throws
/// NullReferenceException at GetNativePointer.
/// </summary>
public unsafe void SetLocator(vtkPointLocator locator)
{
    global::vtkMCubesReader* __native0;
    global::vtkPointLocator* __native1;
    __native1 = Module1.vtkPointLocatorToPtr((global::vtkObjectBase*)(((vtkObjectBase)locator).GetNativePointer().ToPointer()));
    if ((System.IntPtr)__native1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkMCubesReader_SetLocator(__native0, __native1);
}

/// <summary>
/// Forwards with only the downcast pointer; it takes no locator from the managed side.
/// </summary>
public unsafe void CreateDefaultLocator()
{
    global::vtkMCubesReader* __native0;
    __native0 = Module1.vtkMCubesReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkMCubesReader_CreateDefaultLocator(__native0);
}



    /// <summary>
    /// Creates the native object through Module1.vtkMCubesReader_new and stores it with
    /// SetNativePointer.
    /// </summary>
    public unsafe vtkMCubesReader() : base(false)
    {
        bool created = false;
        try {
            
    global::vtkMCubesReader* ret = Module1.vtkMCubesReader_new();
    System.IntPtr tmp_ret = new System.IntPtr(ret);
    base.SetNativePointer(tmp_ret);
    created = true;
    
        }
        finally {
            // Runs only when creation or storing threw, so the partly built wrapper is handed back
            // to the base class before the exception propagates.
            if (!created)
                base.Dispose(true);
        }
    }

    public vtkMCubesReader(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// The pointer and bConst are passed unchanged to the base constructor.
    /// </summary>
    public vtkMCubesReader(System.IntPtr native, bool bConst):base(native, bConst)
    {
    }
    
    
    
    // Overridden Dispose method to clean up unmanaged resources.
    protected override void Dispose(bool disposing) {
          // The try with an immediate return still runs the finally block, so a disposing call
          // reaches base.Dispose(true) and skips the final base.Dispose(false).
          if(disposing)
          {
              try {
                  return;
              }
              finally {
                 base.Dispose(true);
              }
          }//if true

        base.Dispose(false);
    }
}
/// <summary>
/// Wrapper that adds only the class-name, instance, downcast and construction members to its base.
/// </summary>
public class vtkMCubesWriter : vtkPolyDataWriter{
public unsafe string GetClassName() {
    global::vtkMCubesWriter* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    // Throws before GetClassName if m_instance does not convert to this native type.
    __native0 = Module1.vtkMCubesWriterToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.GetClassName((global::vtkObjectBase*)__native0);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}



/// <summary>
/// Wraps the native NewInstance result in a new managed object with bConst false.
/// </summary>
public unsafe vtkMCubesWriter NewInstance()
{
    global::vtkMCubesWriter* __native0;
    System.IntPtr tmp0_ret;
    global::vtkMCubesWriter* ret;
    __native0 = Module1.vtkMCubesWriterToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMCubesWriter_NewInstance(__native0);
    tmp0_ret = new System.IntPtr(ret);
    return new vtkMCubesWriter(tmp0_ret, false);
}

/// <summary>
/// Converts o to the common object type, checks that result for zero, then converts it to this type
/// and wraps it.
/// </summary>
public new static unsafe vtkMCubesWriter SafeDownCast(vtkObject o)
{
    global::vtkObject* __native1;
    global::vtkObject* tmp1;
    System.IntPtr tmp1_ret;
    global::vtkMCubesWriter* ret;
    tmp1 = Module1.vtkObjectToPtr((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer()));
    if ((System.IntPtr)tmp1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    __native1 = tmp1;
    ret = Module1.vtkMCubesWriterToPtr((global::vtkObjectBase*)__native1);
    tmp1_ret = new System.IntPtr(ret);
    return new vtkMCubesWriter(tmp1_ret, false);
}



    /// <summary>
    /// Native creation goes through Module1.vtkMCubesWriter_new; the created flag guards cleanup if
    /// that step throws.
    /// </summary>
    public unsafe vtkMCubesWriter() : base(false)
    {
        bool created = false;
        try {
            
    global::vtkMCubesWriter* ret = Module1.vtkMCubesWriter_new();
    System.IntPtr tmp_ret = new System.IntPtr(ret);
    base.SetNativePointer(tmp_ret);
    created = true;
    
        }
        finally {
            // Reached with created false only when creation or SetNativePointer threw.
            if (!created)
                base.Dispose(true);
        }
    }

    public vtkMCubesWriter(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing pointer without creating a native object.
    /// </summary>
    public vtkMCubesWriter(System.IntPtr native, bool bConst):base(native, bConst)
    {
    }
    
    
    
    // Overridden Dispose method to clean up unmanaged resources.
    protected override void Dispose(bool disposing) {
          // Disposing calls go to base.Dispose(true) through the finally block; other calls go to
          // base.Dispose(false).
          if(disposing)
          {
              try {
                  return;
              }
              finally {
                 base.Dispose(true);
              }
          }//if true

        base.Dispose(false);
    }
}
/// <summary>
/// Wrapper exposing date, age, per-slice UID and per-volume orientation fields of the native
/// object; GetDateAsLocale and GetStringFromOrientationType are static.
/// </summary>
public class vtkMedicalImageProperties : vtkObject{
public unsafe string GetClassName() {
    global::vtkMedicalImageProperties* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    // Conversion to the native type comes before the class-name lookup, so a mismatched pointer
    // throws instead of returning a name.
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.GetClassName((global::vtkObjectBase*)__native0);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}



/// <summary>
/// The returned wrapper refers to a separate native object made by
/// Module1.vtkMedicalImageProperties_NewInstance.
/// </summary>
public unsafe vtkMedicalImageProperties NewInstance()
{
    global::vtkMedicalImageProperties* __native0;
    System.IntPtr tmp0_ret;
    global::vtkMedicalImageProperties* ret;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMedicalImageProperties_NewInstance(__native0);
    tmp0_ret = new System.IntPtr(ret);
    return new vtkMedicalImageProperties(tmp0_ret, false);
}

/// <summary>
/// Two conversions: o must convert to the common object type or the method throws, then the result
/// is converted to this type and wrapped.
/// </summary>
public new static unsafe vtkMedicalImageProperties SafeDownCast(vtkObject o)
{
    global::vtkObject* __native1;
    global::vtkObject* tmp1;
    System.IntPtr tmp1_ret;
    global::vtkMedicalImageProperties* ret;
    tmp1 = Module1.vtkObjectToPtr((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer()));
    if ((System.IntPtr)tmp1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    __native1 = tmp1;
    ret = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)__native1);
    tmp1_ret = new System.IntPtr(ret);
    return new vtkMedicalImageProperties(tmp1_ret, false);
}

/// <summary>
/// Each age component comes from its own downcast and native call; reading year, month, week and
/// day means four separate calls.
/// </summary>
public unsafe int GetPatientAgeYear()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetPatientAgeYear(__native0);
    return ret;
}

public unsafe int GetPatientAgeMonth()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetPatientAgeMonth(__native0);
    return ret;
}

public unsafe int GetPatientAgeWeek()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetPatientAgeWeek(__native0);
    return ret;
}

public unsafe int GetPatientAgeDay()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetPatientAgeDay(__native0);
    return ret;
}

/// <summary>
/// Birth-date year, month and day are fetched by separate calls, so the three values are read at
/// separate moments.
/// </summary>
public unsafe int GetPatientBirthDateYear()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetPatientBirthDateYear(__native0);
    return ret;
}

public unsafe int GetPatientBirthDateMonth()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetPatientBirthDateMonth(__native0);
    return ret;
}

public unsafe int GetPatientBirthDateDay()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetPatientBirthDateDay(__native0);
    return ret;
}

/// <summary>
/// Acquisition-date components come back one field per call, with the downcast check repeated each
/// time.
/// </summary>
public unsafe int GetAcquisitionDateYear()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetAcquisitionDateYear(__native0);
    return ret;
}

public unsafe int GetAcquisitionDateMonth()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetAcquisitionDateMonth(__native0);
    return ret;
}

public unsafe int GetAcquisitionDateDay()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetAcquisitionDateDay(__native0);
    return ret;
}

/// <summary>
/// Image-date components follow the same pattern: one field per native call, no combining on the
/// managed side.
/// </summary>
public unsafe int GetImageDateYear()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetImageDateYear(__native0);
    return ret;
}

public unsafe int GetImageDateMonth()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetImageDateMonth(__native0);
    return ret;
}

public unsafe int GetImageDateDay()
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetImageDateDay(__native0);
    return ret;
}

/// <summary>
/// Copies date and locale to unmanaged ANSI buffers and passes both to the native call; locale is
/// then replaced by the text found in its buffer after the call, and the int result is returned.
/// </summary>
public static unsafe int GetDateAsLocale(string date, ref string locale)
{
    sbyte* arg0 = (sbyte*)System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(date).ToPointer();
    // The native call receives the same buffer that held the incoming locale, not a fresh one, and
    // that buffer's contents after the call become the new locale.
    sbyte* arg1 = (sbyte*)System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(locale).ToPointer();
    int __ret = Module1.vtkMedicalImageProperties_GetDateAsLocale(arg0, arg1);
    System.IntPtr datePtr = new System.IntPtr(arg0);
    // date is freed right after the call, since nothing reads it afterwards.
    System.Runtime.InteropServices.Marshal.FreeHGlobal(datePtr);
    // Remove(0, Length) followed by Insert(0, ...) leaves locale equal to the string read from
    // arg1; locale must be non-null or Remove throws NullReferenceException.
    locale = locale.Remove(0, locale.Length);
    System.IntPtr localePtr = new System.IntPtr(arg1);
    // The buffer is read before it is freed, because the free that follows makes arg1 invalid.
    locale = locale.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(localePtr));
    System.IntPtr localeFreePtr = new System.IntPtr(arg1);
    System.Runtime.InteropServices.Marshal.FreeHGlobal(localeFreePtr);
    return __ret;
}

/// <summary>
/// volumeidx and sliceid go to the native call unchecked; the returned characters are copied into a
/// managed string.
/// </summary>
public unsafe string GetInstanceUIDFromSliceID(int volumeidx, int sliceid)
{
    global::vtkMedicalImageProperties* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMedicalImageProperties_GetInstanceUIDFromSliceID(__native0, volumeidx, sliceid);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}

/// <summary>
/// uid is copied to unmanaged memory before the downcast, passed with both indices, and freed after
/// the native call returns.
/// </summary>
public unsafe void SetInstanceUIDFromSliceID(int volumeidx, int sliceid, string uid)
{
    global::vtkMedicalImageProperties* __native0;
    sbyte* arg2 = (sbyte*)System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(uid).ToPointer();
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkMedicalImageProperties_SetInstanceUIDFromSliceID(__native0, volumeidx, sliceid, arg2);
    System.IntPtr uidPtr = new System.IntPtr(arg2);
    System.Runtime.InteropServices.Marshal.FreeHGlobal(uidPtr);
}

/// <summary>
/// volumeidx is forwarded unchecked, and the native int is returned unchanged.
/// </summary>
public unsafe int GetOrientationType(int volumeidx)
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMedicalImageProperties_GetOrientationType(__native0, volumeidx);
    return ret;
}

/// <summary>
/// Both ints go to the native setter as given, with no range check in this wrapper.
/// </summary>
public unsafe void SetOrientationType(int volumeidx, int orientation)
{
    global::vtkMedicalImageProperties* __native0;
    __native0 = Module1.vtkMedicalImagePropertiesToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    Module1.vtkMedicalImageProperties_SetOrientationType(__native0, volumeidx, orientation);
}

/// <summary>
/// Static: the uint is passed directly, and the returned native string is copied without being
/// freed.
/// </summary>
public static unsafe string GetStringFromOrientationType(uint type)
{
    sbyte* __ret = Module1.vtkMedicalImageProperties_GetStringFromOrientationType(type);
    System.IntPtr retPtr = new System.IntPtr(__ret);
    return Marshal.PtrToStringAnsi(retPtr);
}



    /// <summary>
    /// Native creation goes through Module1.vtkMedicalImageProperties_new, and the pointer is
    /// stored only if that returns.
    /// </summary>
    public unsafe vtkMedicalImageProperties() : base(false)
    {
        bool created = false;
        try {
            
    global::vtkMedicalImageProperties* ret = Module1.vtkMedicalImageProperties_new();
    System.IntPtr tmp_ret = new System.IntPtr(ret);
    base.SetNativePointer(tmp_ret);
    created = true;
    
        }
        finally {
            // Cleanup of the half-built wrapper runs only when created is still false, meaning an
            // exception is already propagating.
            if (!created)
                base.Dispose(true);
        }
    }

    public vtkMedicalImageProperties(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer with the given bConst.
    /// </summary>
    public vtkMedicalImageProperties(System.IntPtr native, bool bConst):base(native, bConst)
    {
    }
    
    
    
    // Overridden Dispose method to clean up unmanaged resources.
    protected override void Dispose(bool disposing) {
          // Disposing calls reach base.Dispose(true) through the finally block despite the return;
          // non-disposing calls reach base.Dispose(false).
          if(disposing)
          {
              try {
                  return;
              }
              finally {
                 base.Dispose(true);
              }
          }//if true

        base.Dispose(false);
    }
}
/// <summary>
/// Wrapper over an image reader adding width, height, component-count and pixel-representation
/// getters to the common members.
/// </summary>
public class vtkMetaImageReader : vtkImageReader2{
public unsafe string GetClassName() {
    global::vtkMetaImageReader* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    // The downcast result is checked before GetClassName runs.
    __native0 = Module1.vtkMetaImageReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.GetClassName((global::vtkObjectBase*)__native0);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}



/// <summary>
/// The new wrapper gets the pointer from Module1.vtkMetaImageReader_NewInstance with bConst false.
/// </summary>
public unsafe vtkMetaImageReader NewInstance()
{
    global::vtkMetaImageReader* __native0;
    System.IntPtr tmp0_ret;
    global::vtkMetaImageReader* ret;
    __native0 = Module1.vtkMetaImageReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMetaImageReader_NewInstance(__native0);
    tmp0_ret = new System.IntPtr(ret);
    return new vtkMetaImageReader(tmp0_ret, false);
}

/// <summary>
/// o's pointer must first convert to the common object type, or the method throws; the second
/// conversion result is then wrapped.
/// </summary>
public new static unsafe vtkMetaImageReader SafeDownCast(vtkObject o)
{
    global::vtkObject* __native1;
    global::vtkObject* tmp1;
    System.IntPtr tmp1_ret;
    global::vtkMetaImageReader* ret;
    tmp1 = Module1.vtkObjectToPtr((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer()));
    if ((System.IntPtr)tmp1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    __native1 = tmp1;
    ret = Module1.vtkMetaImageReaderToPtr((global::vtkObjectBase*)__native1);
    tmp1_ret = new System.IntPtr(ret);
    return new vtkMetaImageReader(tmp1_ret, false);
}

/// <summary>
/// Each of these getters repeats the downcast check and returns the native int unchanged.
/// </summary>
public unsafe int GetWidth()
{
    global::vtkMetaImageReader* __native0;
    __native0 = Module1.vtkMetaImageReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMetaImageReader_GetWidth(__native0);
    return ret;
}

public unsafe int GetHeight()
{
    global::vtkMetaImageReader* __native0;
    __native0 = Module1.vtkMetaImageReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMetaImageReader_GetHeight(__native0);
    return ret;
}

public unsafe int GetNumberOfComponents()
{
    global::vtkMetaImageReader* __native0;
    __native0 = Module1.vtkMetaImageReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMetaImageReader_GetNumberOfComponents(__native0);
    return ret;
}

/// <summary>
/// Returned without mapping; any meaning of the int is decided on the native side.
/// </summary>
public unsafe int GetPixelRepresentation()
{
    global::vtkMetaImageReader* __native0;
    __native0 = Module1.vtkMetaImageReaderToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    int ret = Module1.vtkMetaImageReader_GetPixelRepresentation(__native0);
    return ret;
}



    /// <summary>
    /// Creates the native object through Module1.vtkMetaImageReader_new and stores it in the base
    /// wrapper.
    /// </summary>
    public unsafe vtkMetaImageReader() : base(false)
    {
        bool created = false;
        try {
            
    global::vtkMetaImageReader* ret = Module1.vtkMetaImageReader_new();
    System.IntPtr tmp_ret = new System.IntPtr(ret);
    base.SetNativePointer(tmp_ret);
    created = true;
    
        }
        finally {
            // Runs base.Dispose(true) only when construction threw before created was set.
            if (!created)
                base.Dispose(true);
        }
    }

    public vtkMetaImageReader(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing pointer and passes bConst to the base class.
    /// </summary>
    public vtkMetaImageReader(System.IntPtr native, bool bConst):base(native, bConst)
    {
    }
    
    
    
    // Overridden Dispose method to clean up unmanaged resources.
    protected override void Dispose(bool disposing) {
          // The finally block makes disposing calls end in base.Dispose(true); base.Dispose(false)
          // is reached only when disposing is false.
          if(disposing)
          {
              try {
                  return;
              }
              finally {
                 base.Dispose(true);
              }
          }//if true

        base.Dispose(false);
    }
}
/// <summary>
/// Wrapper that adds only the common class-name, instance, downcast and construction members to its
/// image-writer base.
/// </summary>
public class vtkMetaImageWriter : vtkImageWriter{
public unsafe string GetClassName() {
    global::vtkMetaImageWriter* __native0;
    System.IntPtr tmp0_ret;
    sbyte* ret;
    // If the pointer does not convert to this type, the method throws before asking for the class
    // name.
    __native0 = Module1.vtkMetaImageWriterToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.GetClassName((global::vtkObjectBase*)__native0);
    tmp0_ret = new System.IntPtr(ret);
    return Marshal.PtrToStringAnsi(tmp0_ret);
}



/// <summary>
/// Wraps the new native object in a separate managed wrapper with bConst false.
/// </summary>
public unsafe vtkMetaImageWriter NewInstance()
{
    global::vtkMetaImageWriter* __native0;
    System.IntPtr tmp0_ret;
    global::vtkMetaImageWriter* ret;
    __native0 = Module1.vtkMetaImageWriterToPtr((global::vtkObjectBase*)(m_instance.ToPointer()));
    if ((System.IntPtr)__native0 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    ret = Module1.vtkMetaImageWriter_NewInstance(__native0);
    tmp0_ret = new System.IntPtr(ret);
    return new vtkMetaImageWriter(tmp0_ret, false);
}

/// <summary>
/// The conversion to the common object type is checked for zero; the conversion to this type is
/// wrapped as returned.
/// </summary>
public new static unsafe vtkMetaImageWriter SafeDownCast(vtkObject o)
{
    global::vtkObject* __native1;
    global::vtkObject* tmp1;
    System.IntPtr tmp1_ret;
    global::vtkMetaImageWriter* ret;
    tmp1 = Module1.vtkObjectToPtr((global::vtkObjectBase*)(((vtkObjectBase)o).GetNativePointer().ToPointer()));
    if ((System.IntPtr)tmp1 == System.IntPtr.Zero)
        throw new System.ApplicationException("Could not downcast pointer to native class.");

    __native1 = tmp1;
    ret = Module1.vtkMetaImageWriterToPtr((global::vtkObjectBase*)__native1);
    tmp1_ret = new System.IntPtr(ret);
    return new vtkMetaImageWriter(tmp1_ret, false);
}



    /// <summary>
    /// Native creation goes through Module1.vtkMetaImageWriter_new, and the created flag triggers
    /// cleanup if that step throws.
    /// </summary>
    public unsafe vtkMetaImageWriter() : base(false)
    {
        bool created = false;
        try {
            
    global::vtkMetaImageWriter* ret = Module1.vtkMetaImageWriter_new();
    System.IntPtr tmp_ret = new System.IntPtr(ret);
    base.SetNativePointer(tmp_ret);
    created = true;
    
        }
        finally {
            if (!created)
                base.Dispose(true);
        }
    }

    public vtkMetaImageWriter(bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer without creating one.
    /// </summary>
    public vtkMetaImageWriter(System.IntPtr native, bool bConst):base(native, bConst)
    {
    }
    
    
    
    // Overridden Dispose method to clean up unmanaged resources.
    protected override void Dispose(bool disposing) {
          // As in the other wrappers, a disposing call exits through the finally block into
          // base.Dispose(true).
          if(disposing)
          {
              try {
                  return;
              }
              finally {
                 base.Dispose(true);
              }
          }//if true

        base.Dispose(false);
    }
}
}
