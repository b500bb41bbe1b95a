/*
 * Exposes native lookups between integer type ids and data-object class names, and creates new
 * data objects from either one. These lookups are static: they call Module1 directly, with no
 * instance and no downcast. GetClassName and NewInstance instead downcast m_instance first and
 * throw ApplicationException on a zero result. Class names are sent to native code as temporary
 * unmanaged ANSI copies, which are freed right after the call. Native pointers come back in new
 * managed wrappers built with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkDataObjectTypes : vtkObject {
  public string GetClassName()
  {
    IntPtr local0;
    unsafe {
      global::vtkDataObjectTypes* local1;
      sbyte* local2;
      // A zero downcast result stops the call before the native class-name query.
      local1 = (global::vtkDataObjectTypes*)Module1.vtkDataObjectTypesDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    return Marshal.PtrToStringAnsi( local0 );
  }

  public vtkDataObjectTypes NewInstance()
  {
    IntPtr local0;
    unsafe {
      global::vtkDataObjectTypes* local1;
      global::vtkDataObjectTypes* local2;
      local1 = (global::vtkDataObjectTypes*)Module1.vtkDataObjectTypesDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkDataObjectTypesNewInstance(local1);
      local0 = (IntPtr)local2;
    }
    return new vtkDataObjectTypes(local0, false);
  }

  /// <summary>
  /// Only the vtkObject step is checked. The vtkDataObjectTypesDown result is wrapped as it is, so
  /// the returned object is never null.
  /// </summary>
  public static vtkDataObjectTypes SafeDownCast( vtkObject o )
  {
    IntPtr local0;
    unsafe {
      global::vtkObject* local1;
      global::vtkDataObjectTypes* local2;
      // A null o throws NullReferenceException at GetNativePointer, before any native call.
      local1 = Module1.vtkObjectDown((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkDataObjectTypesDown((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    return new vtkDataObjectTypes(local0, false);
  }

  public static string GetClassNameFromTypeId( int typeId )
  {
    IntPtr local0;
    unsafe {
      sbyte* local1;
      // The id goes to native code unchecked. A zero returned pointer becomes a null string at the
      // PtrToStringAnsi copy.
      local1 = Module1.vtkDataObjectTypesGetClassNameFromTypeId(typeId);
      local0 = (IntPtr)local1;
    }
    return Marshal.PtrToStringAnsi( local0 );
  }

  public static int GetTypeIdFromClassName( string classname )
  {
    unsafe {
      sbyte* local1;
      int local2;
      IntPtr local4;
      // StringToHGlobalAnsi allocates an unmanaged ANSI copy, or returns zero for a null
      // classname. The copy must live until the native call returns, which is why it is freed only
      // after that call.
      local4 = Marshal.StringToHGlobalAnsi(classname);
      local1 = (sbyte*)local4.ToPointer();
      local2 = Module1.vtkDataObjectTypesGetTypeIdFromClassName(local1);
      // local1 still holds the allocated address, so this gives FreeHGlobal the same handle that
      // StringToHGlobalAnsi returned.
      local4 = (IntPtr)local1;
      Marshal.FreeHGlobal(local4);
      return local2;
    }
  }

  public static vtkDataObject NewDataObject( int typeId )
  {
    IntPtr local0;
    unsafe {
      global::vtkDataObject* local1;
      local1 = Module1.vtkDataObjectTypesNewDataObject(typeId);
      local0 = (IntPtr)local1;
    }
    // The pointer is wrapped without a zero check, so an unknown id still yields a wrapper object.
    return new vtkDataObject(local0, false);
  }

  public static vtkDataObject NewDataObject( string classname )
  {
    IntPtr local0;
    unsafe {
      sbyte* local1;
      global::vtkDataObject* local2;
      IntPtr local4;
      local4 = Marshal.StringToHGlobalAnsi(classname);
      local1 = (sbyte*)local4.ToPointer();
      local2 = Module1.vtkDataObjectTypesNewDataObject(local1);
      local4 = (IntPtr)local1;
      // The copy can be freed before wrapping, because only the returned object pointer is kept.
      Marshal.FreeHGlobal(local4);
      local0 = (IntPtr)local2;
    }
    return new vtkDataObject(local0, false);
  }

  public unsafe vtkDataObjectTypes() : base( false )
  {
      bool created = false;
      try {
        IntPtr local_raw;
        // Uses the same create-then-dispose-on-failure pattern as the other wrappers, allocating
        // through vtkDataObjectTypesNew.
        local_raw = new IntPtr(Module1.vtkDataObjectTypesNew());
        SetNativePointer( local_raw );
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose( true );
        }
      }
    }

  public unsafe vtkDataObjectTypes( [MarshalAs(UnmanagedType.U1)] bool donothing ) : base( donothing )
  {
  }

  public vtkDataObjectTypes( IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst ) : base(native, bConst)
  {
  }

  private void __MarshalFree()
  {
  }

  /// <summary>
  /// A_0 selects the disposing path. In the true path, base.Dispose(true) still runs from the
  /// finally if the empty __MarshalFree throws.
  /// </summary>
  protected override void Dispose( [MarshalAs(UnmanagedType.U1)] bool A_0 )
  {
    if (A_0) {
      try {
        __MarshalFree();
      } finally { base.Dispose( true ); }
    }      else
    {
      base.Dispose( false );
    }
  }
}

}
