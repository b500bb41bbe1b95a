/*
 * Exposes a native vtkDistributedDataFilter object to managed code. Every member first runs
 * m_instance through Module1.kr and throws ApplicationException on a zero result. Setters that
 * take an object also check that argument before the instance. Getters that return objects wrap
 * the native pointer in a new managed vtkPKdTree or vtkBSPCuts. The boundary mode can be set
 * either by SetBoundaryMode with an int or by one of three parameterless setters, each with its
 * own native call, and GetBoundaryMode reads it back as an int through Module1.lc.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkDistributedDataFilter : vtkDataObjectAlgorithm
  {
    /// <summary>
    /// Returns the class name through the shared Module1.ie call once m_instance passes the
    /// Module1.kr check.
    /// </summary>
    public string GetClassName()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        sbyte* tempothermarshal2_tempReturn = Module1.ie(
                (global::vtkObjectBase*) tempMarshalDerToNat);
        tempReturn = new IntPtr(tempothermarshal2_tempReturn);
      }

      return Marshal.PtrToStringAnsi(tempReturn);    }
    /// <summary>
    /// Wraps the native result in a new managed vtkDistributedDataFilter on every call, without a
    /// zero check on that result.
    /// </summary>
    public vtkDistributedDataFilter NewInstance()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDistributedDataFilter* tempReturn2 = Module1.ks(
                tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkDistributedDataFilter ret = new vtkDistributedDataFilter(tempReturn,
                                                                  false);

      return ret;    }
    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. Only the Module1.hu result is
    /// zero-checked before the second step's pointer is wrapped.
    /// </summary>
    public new static vtkDistributedDataFilter SafeDownCast(vtkObject o)
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkObject* tempMarshalDerToNat = Module1.hu(
                (global::vtkObjectBase*) o.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDistributedDataFilter* tempReturn2 = Module1.kr(
                (global::vtkObjectBase*) tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkDistributedDataFilter ret = new vtkDistributedDataFilter(tempReturn,
                                                                  false);

      return ret;    }
    /// <summary>
    /// Checks the controller argument before the instance, so a failing controller throws even when
    /// m_instance would also fail. The native call then receives the instance first and the
    /// controller second. A null c throws NullReferenceException.
    /// </summary>
    public void SetController(vtkMultiProcessController c)
    {
      unsafe
      {
        global::vtkMultiProcessController* tempMarshalDerToNat2 = Module1.iu(
                (global::vtkObjectBase*) c.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.kz(tempMarshalDerToNat, tempMarshalDerToNat2);      }
    }
    /// <summary>
    /// Returns a new managed vtkPKdTree around the pointer from Module1.la on every call, so two
    /// calls give two different wrapper objects. The pointer is wrapped without a zero check.
    /// </summary>
    public vtkPKdTree GetKdtree()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempReturn2 = Module1.la(tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkPKdTree ret = new vtkPKdTree(tempReturn, false);

      return ret;    }
    /// <summary>
    /// mode reaches Module1.lb unchanged. No range or value check is done here, so any int is
    /// passed through.
    /// </summary>
    public void SetBoundaryMode(int mode)
    {
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.lb(tempMarshalDerToNat, mode);      }
    }
    /// <summary>
    /// Sets the mode through its own native call, Module1.kt, rather than through SetBoundaryMode,
    /// so no int crosses from managed code; the next two setters follow the same pattern with
    /// Module1.ku and Module1.kv.
    /// </summary>
    public void SetBoundaryModeToAssignToOneRegion()
    {
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.kt(tempMarshalDerToNat);      }
    }
    public void SetBoundaryModeToAssignToAllIntersectingRegions()
    {
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.ku(tempMarshalDerToNat);      }
    }
    public void SetBoundaryModeToSplitBoundaryCells()
    {
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.kv(tempMarshalDerToNat);      }
    }
    /// <summary>
    /// Returns the int from Module1.lc directly from inside the unsafe block, with no conversion.
    /// </summary>
    public int GetBoundaryMode()
    {
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.lc(tempMarshalDerToNat);      }
    }
    /// <summary>
    /// Like GetKdtree, wraps the native result in a new vtkBSPCuts on every call.
    /// </summary>
    public vtkBSPCuts GetCuts()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkDistributedDataFilter* tempMarshalDerToNat = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkBSPCuts* tempReturn2 = Module1.kw(tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkBSPCuts ret = new vtkBSPCuts(tempReturn, false);

      return ret;    }
    /// <summary>
    /// Checks cuts through Module1.kx before checking the instance, then passes the instance first
    /// and cuts second to Module1.ld. The local numbering is the reverse of SetController's, but
    /// the argument order of the native call is the same.
    /// </summary>
    public void SetCuts(vtkBSPCuts cuts)
    {
      unsafe
      {
        global::vtkBSPCuts* tempMarshalDerToNat = Module1.kx(
                (global::vtkObjectBase*) cuts.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkDistributedDataFilter* tempMarshalDerToNat2 = Module1.kr(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.ld(tempMarshalDerToNat2, tempMarshalDerToNat);      }
    }
    /// <summary>
    /// created becomes true only after SetNativePointer succeeds, so a throw from Module1.ky or
    /// SetNativePointer leads to the dispose in finally.
    /// </summary>
    public vtkDistributedDataFilter()
        :base(false)
    {
      bool created = false;
      try
      {
        IntPtr tempReturn;
        unsafe
        {
          global::vtkDistributedDataFilter* tempReturn2 = Module1.ky();
          tempReturn = new IntPtr(tempReturn2);
        }
        base.SetNativePointer(tempReturn);
        created = true;
      }
      finally
      {
        if(!created)
        {
          base.Dispose(true); // Have C# release peer if construct failed.
        }
      }
    }
    /// <summary>
    /// The true branch calls base.Dispose from finally, so it runs even if the try block throws;
    /// the false branch calls it directly.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.I1)] 
                                     bool disposing)
    {
      if(disposing)
      {
        try
        {
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
      else
      {
        base.Dispose(disposing);
      };
    }
    public vtkDistributedDataFilter(bool donothing)
        :base(donothing)
    {
    }
    /// <summary>
    /// NewInstance and SafeDownCast build their results through this constructor with false.
    /// </summary>
    public vtkDistributedDataFilter(IntPtr native, bool bConst)
        :base(native, bConst)
    {
    }
    private void LateBoundOverride()
    {
    }
  }
}
