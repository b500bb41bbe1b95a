/*
 * Wraps a native VTK assembly, a prop that groups other vtkProp3D objects, and exposes adding,
 * removing and listing those parts. Each call takes the pointer in m_instance and down-casts it
 * natively to vtkAssembly, throwing ApplicationException when the cast yields null. AddPart and
 * RemovePart also down-cast their argument to vtkProp3D first. GetParts hands back the native part
 * list wrapped as a vtkProp3DCollection. Construction and disposal follow the same pattern as the
 * other prop wrappers, with ownership handled by the base class.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Derives from vtkProp3D, so an assembly can itself be passed to AddPart of another assembly.
  /// </summary>
  public class vtkAssembly : vtkProp3D
  {
    public new unsafe string GetClassName ()
    {
      global::vtkAssembly* this_ptr1;
      IntPtr local_val0;
      sbyte* ret_ptr0;
      
      local_val0 = this.m_instance;
      // A null result here means m_instance does not point to a native vtkAssembly, and the method
      // stops before calling native code.
      this_ptr1 = VTKcsPINVOKE.vtkAssembly_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      ret_ptr0 = VTKcsPINVOKE.vtkObjectBase_GetClassName((global::vtkObjectBase*)(this_ptr1));
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // The native class-name string is copied into a managed string as ANSI text.
      return Marshal.PtrToStringAnsi(result);
    }

    public new unsafe vtkAssembly NewInstance ()
    {
      global::vtkAssembly* this_ptr1;
      IntPtr local_val0;
      global::vtkAssembly* ret_ptr0;

      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkAssembly_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      ret_ptr0 = VTKcsPINVOKE.vtkAssembly_NewInstance(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // Wraps the pointer returned by vtkAssembly_NewInstance in a fresh managed object with
      // bConst false.
      return new vtkAssembly(result, false);
    }

    public static unsafe new vtkAssembly SafeDownCast (vtkObject o)
    {
      global::vtkObject* other_ptr0;
      IntPtr local_val0;
      global::vtkAssembly* ret_ptr0;
      IntPtr result;
      
      local_val0 = o.GetNativePointer();
      // The input must first pass as a vtkObject; the check throws when the native cast returns
      // null.
      other_ptr0 = VTKcsPINVOKE.vtkObject_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (other_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      ret_ptr0 = VTKcsPINVOKE.vtkAssembly_SafeDownCast((global::vtkObjectBase*)(other_ptr0));
      result = new IntPtr((void*)ret_ptr0);
      return new vtkAssembly(result, false);
    }

    public unsafe void AddPart (vtkProp3D arg0)
    {
      global::vtkAssembly* this_ptr1;
      global::vtkProp3D* arg0_ptr0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = arg0.GetNativePointer();
      // The part is validated as a native vtkProp3D before this assembly is checked, so a bad part
      // is reported first.
      arg0_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkAssembly_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Native code receives both confirmed pointers; what happens to a part already in the
      // assembly is decided there.
      VTKcsPINVOKE.vtkAssembly_AddPart(this_ptr1,arg0_ptr0);
    }

    public unsafe void RemovePart (vtkProp3D arg0)
    {
      global::vtkAssembly* this_ptr1;
      global::vtkProp3D* arg0_ptr0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = arg0.GetNativePointer();
      // Same argument check as AddPart, which keeps removal symmetric with insertion.
      arg0_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkAssembly_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Forwards the removal to the native assembly once both pointers pass their checks.
      VTKcsPINVOKE.vtkAssembly_RemovePart(this_ptr1,arg0_ptr0);
    }

    public unsafe vtkProp3DCollection GetParts ()
    {
      global::vtkAssembly* this_ptr1;
      IntPtr local_val0;
      global::vtkProp3DCollection* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkAssembly_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The native collection pointer is returned as is, and the wrapper built below refers to
      // that native list.
      ret_ptr0 = VTKcsPINVOKE.vtkAssembly_GetParts(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      return new vtkProp3DCollection(result, false);
    }
    /// <summary>
    /// Creates a new native assembly; until SetNativePointer succeeds, the base holds no pointer
    /// for this object.
    /// </summary>
    public unsafe vtkAssembly() : base(false)
    {
      bool SuppressDispose0;
      global::vtkAssembly* ret_ptr0;
      IntPtr result;
      
      SuppressDispose0 = false;
      try
      {
        ret_ptr0 = VTKcsPINVOKE.new_vtkAssembly();
        result = new IntPtr((void*)ret_ptr0);
        this.SetNativePointer(result);
        // Marks construction complete, which tells the finally block not to dispose.
        SuppressDispose0 = true;
      }
      finally
      {
        if (!SuppressDispose0)
        {
          // Runs only when native creation or SetNativePointer threw, so no half-built wrapper
          // survives.
          base.Dispose(true);
        }
      }
    }

    public vtkAssembly([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer without creating anything new; NewInstance, SafeDownCast
    /// and GetParts on other wrappers build objects this way.
    /// </summary>
    public vtkAssembly (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
        base(native,bConst)
    {
    }

    private void Destructor ()
    {
    }

    /// <summary>
    /// The true path runs Destructor and then base.Dispose(true) in finally; only a false argument
    /// reaches base.Dispose(false).
    /// </summary>
    protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool a)
    {
      if (a)
      {
        try
        {
          Destructor();
          return;
        }
        finally
        {
          base.Dispose(true);
        }
      }
      base.Dispose(false);
    }
  }
}
