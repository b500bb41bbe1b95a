/*
 * Wraps a native VTK actor so managed code can read its class name, clone it, down-cast to it and
 * set its front and back surface properties. Every member reads the native pointer from m_instance
 * and asks the native vtkActor_SafeDownCast to confirm the object is an actor. Only then does it
 * forward the call through VTKcsPINVOKE. Objects the native side returns are wrapped in new
 * vtkActor or vtkProperty instances with bConst false. The two public constructors let the managed
 * object either create a fresh native actor or adopt an existing pointer.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Adds nothing managed to vtkProp3D beyond typed wrappers, so all lifetime state lives in the
  /// base class through m_instance.
  /// </summary>
  public class vtkActor : vtkProp3D
  {
    public new unsafe string GetClassName ()
    {
      global::vtkActor* this_ptr1;
      IntPtr local_val0;
      sbyte* ret_ptr0;
      
      local_val0 = this.m_instance;
      // VTK's SafeDownCast returns null when the object is not of the requested class, so this
      // cast doubles as a type check on the wrapped pointer.
      this_ptr1 = VTKcsPINVOKE.vtkActor_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        // Thrown before any native work is done, so a failed check leaves the native actor
        // untouched.
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The actor pointer is widened back to vtkObjectBase because the class-name query is exposed
      // only at that base level.
      ret_ptr0 = VTKcsPINVOKE.vtkObjectBase_GetClassName((global::vtkObjectBase*)(this_ptr1));
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // PtrToStringAnsi copies the native characters into a managed string, so the result stays
      // valid after the native buffer changes.
      return Marshal.PtrToStringAnsi(result);
    }

    public new unsafe vtkActor NewInstance ()
    {
      global::vtkActor* this_ptr1;
      IntPtr local_val0;
      global::vtkActor* ret_ptr0;

      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkActor_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      ret_ptr0 = VTKcsPINVOKE.vtkActor_NewInstance(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // The new wrapper receives the raw pointer from vtkActor_NewInstance, and the caller is left
      // holding it.
      return new vtkActor(result, false);
    }

    public static unsafe new vtkActor SafeDownCast (vtkObject o)
    {
      global::vtkObject* other_ptr0;
      IntPtr local_val0;
      global::vtkActor* ret_ptr0;
      IntPtr result;
      
      local_val0 = o.GetNativePointer();
      // The argument is first checked as a vtkObject, and only then cast to vtkActor.
      other_ptr0 = VTKcsPINVOKE.vtkObject_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (other_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      ret_ptr0 = VTKcsPINVOKE.vtkActor_SafeDownCast((global::vtkObjectBase*)(other_ptr0));
      result = new IntPtr((void*)ret_ptr0);
      return new vtkActor(result, false);
    }

    public unsafe void SetProperty (vtkProperty lut)
    {
      global::vtkActor* this_ptr1;
      global::vtkProperty* arg0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = lut.GetNativePointer();
      // The argument is checked before this object, so a wrong property type throws even when this
      // wrapper is itself valid.
      arg0 = VTKcsPINVOKE.vtkProperty_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkActor_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Both pointers are confirmed by now, and the native actor takes the property as its surface
      // property.
      VTKcsPINVOKE.vtkActor_SetProperty(this_ptr1,arg0);
    }

    public unsafe vtkProperty GetProperty ()
    {
      global::vtkActor* this_ptr1;
      IntPtr local_val0;
      global::vtkProperty* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkActor_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      ret_ptr0 = VTKcsPINVOKE.vtkActor_GetProperty(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      return new vtkProperty(result, false);
    }

    public unsafe void SetBackfaceProperty (vtkProperty lut)
    {
      global::vtkActor* this_ptr1;
      global::vtkProperty* arg0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = lut.GetNativePointer();
      arg0 = VTKcsPINVOKE.vtkProperty_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkActor_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Same two checks as SetProperty, but the native side stores the property for back faces.
      VTKcsPINVOKE.vtkActor_SetBackfaceProperty(this_ptr1,arg0);
    }
    /// <summary>
    /// base(false) picks the base constructor that takes a bool, after which the native actor is
    /// created here.
    /// </summary>
    public unsafe vtkActor() : base(false)
    {
      bool SuppressDispose0;
      global::vtkActor* ret_ptr0;
      IntPtr result;
      
      SuppressDispose0 = false;
      try
      {
        ret_ptr0 = VTKcsPINVOKE.new_vtkActor();
        result = new IntPtr((void*)ret_ptr0);
        this.SetNativePointer(result);
        // The flag is set only after SetNativePointer returns, so any exception before that point
        // leaves it false.
        SuppressDispose0 = true;
      }
      finally
      {
        if (!SuppressDispose0)
        {
          // On a failed construction the base is disposed at once, then the exception still
          // propagates to the caller.
          base.Dispose(true);
        }
      }
    }

    public vtkActor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    public vtkActor (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
        base(native,bConst)
    {
    }

    private void Destructor ()
    {
    }

    /// <summary>
    /// With a true, Destructor runs and the finally block then calls base.Dispose(true); the early
    /// return keeps base.Dispose(false) from also running on that path.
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
