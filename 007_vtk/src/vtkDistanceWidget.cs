/*
 * Wraps a native distance widget through m_instance and lets callers attach a distance
 * representation to it. Every instance method checks the pointer with
 * vtkDistanceWidget_SafeDownCast and throws ApplicationException on zero before any native call.
 * The representation argument is cast as vtkDistanceRepresentation, so the
 * vtkDistanceRepresentation2D wrapper, which derives from it, is accepted by the parameter.
 * Construction uses vtkDistanceWidget_New, and disposal defers to vtkAbstractWidget.
 */
namespace vtk{
  using System;
  using System.Runtime.InteropServices;
  using static global::VtkNative;

  public class vtkDistanceWidget : vtkAbstractWidget
  {
    /// <summary>
    /// Reads the name through the generic vtkObjectBase_GetClassName after checking the pointer is
    /// a vtkDistanceWidget.
    /// </summary>
    public new unsafe string GetClassName()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceWidget *tempThis = vtkDistanceWidget_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      sbyte* tempReturn = vtkObjectBase_GetClassName((global::vtkObjectBase*)tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return Marshal.PtrToStringAnsi(tempReturnObj);
    }

    /// <summary>
    /// Wraps the native NewInstance result in a new vtkDistanceWidget with bConst false.
    /// </summary>
    public unsafe vtkDistanceWidget NewInstance()
    {
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceWidget* tempThis = vtkDistanceWidget_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!(0 != (nint)tempThis))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDistanceWidget* tempReturn = vtkDistanceWidget_NewInstance(tempThis);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return (vtkDistanceWidget)(new vtkDistanceWidget(tempReturnObj, false));
    }

    /// <summary>
    /// Throws when o's pointer is not a vtkObject, then wraps the pointer from the widget-specific
    /// cast just as it comes back.
    /// </summary>
    public new static unsafe vtkDistanceWidget SafeDownCast(vtkObject o)
    {
      IntPtr tempoPtr = o.GetNativePointer();
      global::vtkObject *tempInput = vtkObject_SafeDownCast((global::vtkObjectBase*)tempoPtr.ToPointer());
      if (!((nint)tempInput != 0))
        throw new ApplicationException("Could not downcast pointer to native class.");
      global::vtkDistanceWidget *tempReturn = vtkDistanceWidget_SafeDownCast((global::vtkObjectBase*)tempInput);
      IntPtr tempReturnObj = new IntPtr(tempReturn);
      return new vtkDistanceWidget(tempReturnObj, false);
    }

    // C++ Method: void vtkDistanceWidget::SetRepresentation(vtkDistanceRepresentation* r)
    public unsafe void SetRepresentation(vtkDistanceRepresentation r)
    {
      // The representation is checked first: a null r throws at GetNativePointer, and a
      // non-distance-representation native object throws below, both before m_instance is read.
      IntPtr tempObjectPtr = r.GetNativePointer();
      global::vtkDistanceRepresentation* tempObject = vtkDistanceRepresentation_SafeDownCast((global::vtkObjectBase*) tempObjectPtr.ToPointer());

      if (!((nint)tempObject != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr tempOPtr = m_instance;
      global::vtkDistanceWidget* tempThis = vtkDistanceWidget_SafeDownCast((global::vtkObjectBase*)tempOPtr.ToPointer());
      if (!((nint)tempThis != 0))
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // Reached only when both pointers are non-zero; the native representation pointer, not its
      // wrapper, is passed on.
      vtkDistanceWidget_SetRepresentation(tempThis, tempObject);

    }

   // Void Constructor:
   public unsafe vtkDistanceWidget()
     : base(false)
    {
     // tempiU is set only after SetNativePointer returns, so a throw from New or SetNativePointer
     // makes the finally block dispose the wrapper.
     bool tempiU = false;
     try
     {
       IntPtr temp = new IntPtr(vtkDistanceWidget_New());
       SetNativePointer(temp);
       tempiU = true;
     }
     finally
     {
       if (!tempiU)
       {
         base.Dispose(true);
       }
     }
   }

    public vtkDistanceWidget([MarshalAs(UnmanagedType.U1)] bool donothing)
      : base(donothing)
    {
    }

    /// <summary>
    /// Wraps an existing native pointer; NewInstance and SafeDownCast use it with bConst false.
    /// </summary>
    public vtkDistanceWidget(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
      : base(native, bConst)
    {
    }

    void SwigDirectorMethodDummy()
    {
    }

    /// <summary>Releases the unmanaged memory</summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      // Both branches pass disposal to the base with the same flag, the disposing one from a
      // finally block.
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
      {
        base.Dispose(false);
      }
    }
  }
}
