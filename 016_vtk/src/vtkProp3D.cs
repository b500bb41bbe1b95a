/*
 * Wraps a native VTK 3D prop and exposes its placement: position offsets, scale, rotations,
 * orientation, user transform or matrix, and geometric queries such as centre, axis ranges and
 * length. Every member first down-casts m_instance to a native vtkProp3D through VTKcsPINVOKE and
 * throws ApplicationException if the cast is null, then forwards the call. Vector getters copy a
 * fixed number of doubles from the native return pointer into a new managed array. Object getters
 * wrap the returned native pointer with bConst false. vtkActor, vtkAssembly and vtkVolume derive
 * from this class and repeat the same check-then-forward pattern with their own native casts.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Sits between vtkProp and the concrete actor, assembly and volume wrappers, and keeps no
  /// managed fields of its own.
  /// </summary>
  public class vtkProp3D : vtkProp
  {
    public new unsafe string GetClassName ()
    {
      global::vtkProp3D* this_ptr1;
      IntPtr local_val0;
      sbyte* ret_ptr0;
      
      local_val0 = this.m_instance;
      // Because the cast targets vtkProp3D, a wrapper of any derived native class passes this
      // check.
      this_ptr1 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The class name reported comes from the native object, so a derived native class returns
      // its own name even through this base wrapper.
      ret_ptr0 = VTKcsPINVOKE.vtkObjectBase_GetClassName((global::vtkObjectBase*)(this_ptr1));
      IntPtr result = new IntPtr((void*)ret_ptr0);
      return Marshal.PtrToStringAnsi(result);
    }

    public new unsafe vtkProp3D NewInstance ()
    {
      global::vtkProp3D* this_ptr1;
      IntPtr local_val0;
      global::vtkProp3D* ret_ptr0;

      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      ret_ptr0 = VTKcsPINVOKE.vtkProp3D_NewInstance(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      // The clone is always wrapped as a plain vtkProp3D, even when the native object belongs to a
      // derived class.
      return new vtkProp3D(result, false);
    }

    public unsafe void AddPosition (double deltaX, double deltaY, double deltaZ)
    {
      global::vtkProp3D* this_ptr1;
      IntPtr local_val0;

      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // The three deltas are passed unchanged to the native side, which applies them relative to
      // the current position.
      VTKcsPINVOKE.vtkProp3D_AddPosition(this_ptr1,deltaX,deltaY,deltaZ);
    }

    public unsafe void SetScale (double s)
    {
      global::vtkProp3D* this_ptr1;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // A single factor is forwarded; native code applies it to the prop's scale.
      VTKcsPINVOKE.vtkProp3D_SetScale(this_ptr1,s);
    }

    public unsafe void SetUserTransform (vtkLinearTransform transform)
    {
      global::vtkProp3D* this_ptr1;
      global::vtkLinearTransform* arg0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = transform.GetNativePointer();
      // The transform is validated as a native vtkLinearTransform before this prop is checked.
      arg0 = VTKcsPINVOKE.vtkLinearTransform_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Hands the confirmed transform pointer to the native prop.
      VTKcsPINVOKE.vtkProp3D_SetUserTransform(this_ptr1,arg0);
    }

    public unsafe void SetUserMatrix (vtkMatrix4x4 matrix)
    {
      global::vtkProp3D* this_ptr1;
      global::vtkMatrix4x4* arg0;
      IntPtr local_val0;
      IntPtr local_val1;

      local_val1 = matrix.GetNativePointer();
      // The matrix argument is checked as a native vtkMatrix4x4 before the prop itself.
      arg0 = VTKcsPINVOKE.vtkMatrix4x4_SafeDownCast((global::vtkObjectBase*)(local_val1.ToPointer()));
      if (arg0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The native prop receives the matrix pointer, not a copy made on the managed side.
      VTKcsPINVOKE.vtkProp3D_SetUserMatrix(this_ptr1,arg0);
    }

    public unsafe vtkMatrix4x4 GetUserMatrix ()
    {
      global::vtkProp3D* this_ptr1;
      IntPtr local_val0;
      global::vtkMatrix4x4* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr1 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr1 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The native matrix pointer is wrapped directly, so the returned object refers to that same
      // native matrix.
      ret_ptr0 = VTKcsPINVOKE.vtkProp3D_GetUserMatrix(this_ptr1);
      IntPtr result = new IntPtr((void*)ret_ptr0);
      return new vtkMatrix4x4(result, false);
    }

    public unsafe double[] GetCenter ()
    {
      uint count0;
      double[] ret0;
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      double* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The native call returns a pointer to three doubles, and the values are copied out before
      // returning.
      ret_ptr0=VTKcsPINVOKE.vtkProp3D_GetCenter(this_ptr0);
      ret0 = new double[3];

      count0 = (uint)0;
      // The do-while copies indices 0, 1 and 2, and stops when count0 reaches 3.
      do
      {
        ret0[(int)count0] = ret_ptr0[count0];
        ++count0; 
      }
      while (count0 < 3);
      // The array is a managed copy, so later changes to the prop are not seen until GetCenter is
      // called again.
      return ret0;
    }

    public unsafe double[] GetXRange ()
    {
      uint count0;
      double[] ret0;
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      double* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Each range is read as two doubles, the lower and upper end along X.
      ret_ptr0=VTKcsPINVOKE.vtkProp3D_GetXRange(this_ptr0);
      ret0 = new double[2];

      count0 = (uint)0;
      do
      {
        // With a limit of 2, exactly ret0[0] and ret0[1] are filled from the native buffer.
        ret0[(int)count0] = ret_ptr0[count0];
        ++count0; 
      }
      while (count0 < 2);
      return ret0;
    }

    public unsafe double[] GetYRange ()
    {
      uint count0;
      double[] ret0;
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      double* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Same two-value copy as GetXRange, but along Y.
      ret_ptr0=VTKcsPINVOKE.vtkProp3D_GetYRange(this_ptr0);
      ret0 = new double[2];

      count0 = (uint)0;
      do
      {
        ret0[(int)count0] = ret_ptr0[count0];
        ++count0; 
      }
      while (count0 < 2);
      return ret0;
    }

    public unsafe double[] GetZRange ()
    {
      uint count0;
      double[] ret0;
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      double* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Same two-value copy as GetXRange, but along Z.
      ret_ptr0=VTKcsPINVOKE.vtkProp3D_GetZRange(this_ptr0);
      ret0 = new double[2];

      count0 = (uint)0;
      do
      {
        ret0[(int)count0] = ret_ptr0[count0];
        ++count0; 
      }
      while (count0 < 2);
      return ret0;
    }

    public unsafe double GetLength ()
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The scalar result is returned as is from native code, with no managed copy step.
      return VTKcsPINVOKE.vtkProp3D_GetLength(this_ptr0);
    }

    public unsafe void RotateX (double arg0)
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The angle is forwarded unchanged; native code decides units and rotation order.
      VTKcsPINVOKE.vtkProp3D_RotateX(this_ptr0,arg0);
    }

    public unsafe void RotateY (double arg0)
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      VTKcsPINVOKE.vtkProp3D_RotateY(this_ptr0,arg0);
    }

    public unsafe void RotateZ (double arg0)
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      VTKcsPINVOKE.vtkProp3D_RotateZ(this_ptr0,arg0);
    }

    /// <summary>
    /// The four values are forwarded in the same order they are given, arg0 to arg3.
    /// </summary>
    public unsafe void RotateWXYZ (double arg0, double arg1, double arg2, double 
        arg3)
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      VTKcsPINVOKE.vtkProp3D_RotateWXYZ(this_ptr0,arg0,arg1,arg2,arg3);
    }

    public unsafe void SetOrientation (double arg0, double arg1, double arg2)
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Replaces the native orientation with the three given values, whereas AddOrientation adds
      // to it.
      VTKcsPINVOKE.vtkProp3D_SetOrientation(this_ptr0,arg0,arg1,arg2);
    }

    public unsafe double[] GetOrientation ()
    {
      uint count0;
      double[] ret0;
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      double* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The native result holds three orientation values, copied below into a new array.
      ret_ptr0=VTKcsPINVOKE.vtkProp3D_GetOrientation(this_ptr0);
      ret0 = new double[3];

      count0 = (uint)0;
      do
      {
        ret0[(int)count0] = ret_ptr0[count0];
        ++count0; 
      }
      while (count0 < 3);
      return ret0;
    }

    public unsafe double[] GetOrientationWXYZ ()
    {
      uint count0;
      double[] ret0;
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      double* ret_ptr0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // Four values are returned here, one more than GetOrientation, matching the four inputs of
      // RotateWXYZ.
      ret_ptr0=VTKcsPINVOKE.vtkProp3D_GetOrientationWXYZ(this_ptr0);
      ret0 = new double[4];

      count0 = (uint)0;
      do
      {
        // The loop runs with count0 = 0, 1, 2 and 3, then ends once count0 reaches 4.
        ret0[(int)count0] = ret_ptr0[count0];
        ++count0; 
      }
      while (count0 < 4);
      return ret0;
    }

    public unsafe void AddOrientation (double arg0, double arg1, double arg2)
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The three values are added by native code to the current orientation rather than replacing
      // it.
      VTKcsPINVOKE.vtkProp3D_AddOrientation(this_ptr0,arg0,arg1,arg2);
    }

    public unsafe uint GetUserTransformMatrixMTime ()
    {
      global::vtkProp3D* this_ptr0;
      IntPtr local_val0;
      
      local_val0 = this.m_instance;
      this_ptr0 = VTKcsPINVOKE.vtkProp3D_SafeDownCast((global::vtkObjectBase*)(local_val0.ToPointer()));
      if (this_ptr0 == null)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      
      // The native value is returned as uint with no conversion on the managed side.
      return VTKcsPINVOKE.vtkProp3D_GetUserTransformMatrixMTime(this_ptr0);
    }
    /// <summary>
    /// Creates a new native vtkProp3D once base(false) has run.
    /// </summary>
    public unsafe vtkProp3D() : base(false)
    {
      bool SuppressDispose0;
      global::vtkProp3D* ret_ptr0;
      IntPtr result;
      
      SuppressDispose0 = false;
      try
      {
        ret_ptr0 = VTKcsPINVOKE.new_vtkProp3D();
        result = new IntPtr((void*)ret_ptr0);
        this.SetNativePointer(result);
        // Set only after SetNativePointer succeeds, so failures between creation and storage are
        // caught below.
        SuppressDispose0 = true;
      }
      finally
      {
        if (!SuppressDispose0)
        {
          // Disposes the base on a failed construction, and the original exception keeps
          // propagating.
          base.Dispose(true);
        }
      }
    }

    public vtkProp3D([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer without creating a new object; wrappers returned by this
    /// class's getters are built this way.
    /// </summary>
    public vtkProp3D (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
        base(native,bConst)
    {
    }

    private void Destructor ()
    {
    }

    /// <summary>
    /// The true path calls the empty Destructor, then base.Dispose(true) in finally; the false path
    /// calls only base.Dispose(false).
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
