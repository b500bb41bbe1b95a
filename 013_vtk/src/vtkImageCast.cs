/*
 * Wraps a native image cast filter so managed code can choose the scalar type of its output. Each
 * instance method resolves m_instance to the cast class on every call, throws ApplicationException
 * when that fails, and forwards to a single Module1 entry point. The ten SetOutputScalarTypeTo...
 * methods take no arguments and each selects one fixed type, so the last one called before the
 * filter runs decides the output. Constructors either create a native object or wrap an existing
 * pointer, and disposal defers to the base class.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Derives from vtkThreadedImageAlgorithm, so a cast filter can be passed wherever that base
    /// type is expected.
    /// </summary>
    public unsafe class vtkImageCast : vtkThreadedImageAlgorithm
    {
      /// <summary>
      /// Copies the native class name into a managed string through Marshal.PtrToStringAnsi. Since
      /// the method hides rather than overrides, calls made through a base-typed reference bypass
      /// it.
      /// </summary>
      public new string GetClassName()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        sbyte* tmp2 = Module1.vtkObjectBase_GetClassName(((global::vtkObjectBase*)tmp));
        IntPtr tmp3 = new IntPtr(tmp2);
        return Marshal.PtrToStringAnsi(tmp3);
      }

      /// <summary>
      /// Wraps the fresh native instance returned by Module1 in a new managed object with bConst
      /// false.
      /// </summary>
      public vtkImageCast NewInstance()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        global::vtkImageCast* tmp2 = Module1.vtkImageCast_NewInstance_9(tmp);
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageCast tmp4 = new vtkImageCast(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// Throws if o's native pointer is not a vtkObject, and returns null if it is a vtkObject of
      /// another class.
      /// </summary>
      public static new vtkImageCast SafeDownCast(vtkObject o)
      {
        // o must be non-null, because its native pointer is read before any check. The throw below
        // covers only a native pointer that is not a vtkObject.
        global::vtkObject* tmp = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        // A mismatched type yields a null pointer here and returns null.
        global::vtkImageCast* tmp2 = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)tmp);
        if(tmp2 == null)
        {
          return null;
        }
        // Only a non-null cast result reaches this point, so the returned wrapper always refers to
        // a native cast object.
        IntPtr tmp3 = new IntPtr(tmp2);
        vtkImageCast tmp4 = new vtkImageCast(tmp3, false);
        return tmp4;
      }

      /// <summary>
      /// This call only records the chosen type on the native object. The conversion itself happens
      /// when the pipeline executes the filter.
      /// </summary>
      public void SetOutputScalarTypeToFloat()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToFloat(tmp);
      }

      public void SetOutputScalarTypeToDouble()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToDouble(tmp);
      }

      public void SetOutputScalarTypeToInt()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToInt(tmp);
      }

      public void SetOutputScalarTypeToUnsignedInt()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToUnsignedInt(tmp);
      }

      public void SetOutputScalarTypeToLong()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToLong(tmp);
      }

      public void SetOutputScalarTypeToUnsignedLong()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToUnsignedLong(tmp);
      }

      public void SetOutputScalarTypeToShort()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToShort(tmp);
      }

      public void SetOutputScalarTypeToUnsignedShort()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToUnsignedShort(tmp);
      }

      public void SetOutputScalarTypeToUnsignedChar()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToUnsignedChar(tmp);
      }

      public void SetOutputScalarTypeToChar()
      {
        global::vtkImageCast* tmp = Module1.vtkImageCast_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
        // Checked like every other setter: a wrapped pointer that is not a cast object throws
        // before the native call is made.
        if(tmp == null)
        {
          throw new System.ApplicationException("Could not downcast pointer to native class.");
        }
        Module1.vtkImageCast_SetOutputScalarTypeToChar(tmp);
      }

      /// <summary>
      /// Creates a new native cast filter and attaches it to the base wrapper.
      /// </summary>
      public vtkImageCast() : base(false)
      {
        bool tmp0_ = false;
        try
        {
          IntPtr tmp = new IntPtr((void*)Module1.vtkImageCast_New_1());
          base.SetNativePointer(tmp);
          // The flag turns true only after SetNativePointer succeeds. If either step throws, the
          // finally block disposes the partly built wrapper and the exception propagates.
          tmp0_ = true;
        }
        finally
        {
          if(tmp0_ == false)
          {
            base.Dispose(true);
          }
        }
      }

      public vtkImageCast([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }

      /// <summary>
      /// Wraps an existing native pointer without creating a new object; NewInstance and
      /// SafeDownCast call this with bConst false.
      /// </summary>
      public vtkImageCast(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }

      private void ReleaseManaged()
      {
      }

      /// <summary>
      /// base.Dispose sits in finally, so base cleanup runs even if the disposing branch throws.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
      {
        try
        {
          if(disposing == true)
          {
          }
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
    }
}
