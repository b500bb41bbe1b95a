/*
 * Wraps the native probe filter, which samples the data of a source at the point positions of its
 * input and passes the result downstream as a dataset. The source can be given either as a data
 * object through SetSource or as a pipeline output through SetSourceConnection; both reach the
 * native filter as raw pointers taken from the managed wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public partial class vtkProbeFilter : vtkDataSetAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr cThisPtr = vtkProbeFilter_GetClassName_06(m_instance);
      return Marshal.PtrToStringAnsi(cThisPtr);
    }

    public new vtkProbeFilter NewInstance()
    {
      IntPtr cThisPtr = vtkProbeFilter_NewInstance_06(m_instance);
      return new vtkProbeFilter(cThisPtr, false);
    }

    public new static vtkProbeFilter SafeDownCast(vtkObject o)
    {
      IntPtr cThisPtr = vtkProbeFilter_SafeDownCast_07(o.GetNativePointer());
      return new vtkProbeFilter(cThisPtr, false);
    }

    public void SetSource(vtkDataObject source)
    {
      vtkDataObject vtkSource_tempvtkobject = source as vtkDataObject;
      IntPtr vtkSourcePtr = vtkSource_tempvtkobject.GetNativePointer();
      vtkProbeFilter_SetSource_08(m_instance,
        vtkSourcePtr);
    }

    public vtkDataObject GetSource()
    {
      // The returned wrapper is typed as vtkDataObject whatever the native class is; pass it to a
      // subclass's SafeDownCast to reach derived members.
      IntPtr cThisPtr = vtkProbeFilter_GetSource_09(m_instance);
      return new vtkDataObject(cThisPtr, false);
    }

    /// <summary>
    /// The new modifier hides the base-class member, so a call made through a base-typed reference
    /// does not reach this method.
    /// </summary>
    public new void SetSourceConnection(vtkAlgorithmOutput algOutput)
    {
      vtkAlgorithmOutput vtkalgOutput_tempvtkobject = algOutput as vtkAlgorithmOutput;
      IntPtr vtkalgOutputPtr = vtkalgOutput_tempvtkobject.GetNativePointer();
      vtkProbeFilter_SetSourceConnection_10(m_instance,
        vtkalgOutputPtr);
    }

    public vtkProbeFilter() : base(false)
    {
      bool created = false;
      try
      {
        IntPtr pNative = vtkProbeFilter_New();
        SetNativePointer(pNative);
        created = true;
      }
      finally
      {
        if (!created)
        {
          base.Dispose(true);
        }
      }
    }

    public vtkProbeFilter(bool donothing) : base(donothing)
    {
    }

    public vtkProbeFilter(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    void DeleteThis()
    {
    }

    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          // DeleteThis runs before base cleanup, and the finally still disposes the base if it
          // throws.
          DeleteThis();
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
