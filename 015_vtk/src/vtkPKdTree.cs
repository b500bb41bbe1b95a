/*
 * Exposes a native vtkPKdTree object to managed code. It covers class identity, global cell
 * counts, the controller, assignment of regions to processes, queries over that assignment, and
 * per-process cell lists. Each member passes m_instance through Module1.pz and throws
 * ApplicationException on a zero result. Members taking vtkIntArray, vtkIdList or vtkDataSet
 * arguments check those first, through Module1.qd, Module1.qc and Module1.ik, then hand their
 * native pointers to the query. Integer results come straight back from the native calls, with no
 * translation or caching here.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkPKdTree : vtkKdTree
  {
    /// <summary>
    /// Gets the class name through the shared Module1.ie call once m_instance passes the Module1.pz
    /// check.
    /// </summary>
    public string GetClassName()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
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
    /// Returns a new managed vtkPKdTree for every call, wrapping the Module1.qa result without a
    /// zero check.
    /// </summary>
    public vtkPKdTree NewInstance()
    {
      IntPtr tempReturn;
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempReturn2 = Module1.qa(tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkPKdTree ret = new vtkPKdTree(tempReturn, false);

      return ret;    }
    /// <summary>
    /// A null o throws NullReferenceException at GetNativePointer. Only the Module1.hu result is
    /// checked before the Module1.pz result is wrapped.
    /// </summary>
    public new static vtkPKdTree SafeDownCast(vtkObject o)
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
        global::vtkPKdTree* tempReturn2 = Module1.pz(
                (global::vtkObjectBase*) tempMarshalDerToNat);
        tempReturn = new IntPtr(tempReturn2);
      }
      vtkPKdTree ret = new vtkPKdTree(tempReturn, false);

      return ret;    }
    /// <summary>
    /// Returns the int from Module1.qb as is, with only the instance check beforehand.
    /// </summary>
    public int GetTotalNumberOfCells()
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qb(tempMarshalDerToNat);      }
    }
    /// <summary>
    /// The managed side keeps no state of its own, so each call goes to Module1.qf and its int
    /// result is returned unchanged; CreateGlobalDataArrayBounds works the same way with
    /// Module1.qg.
    /// </summary>
    public int CreateProcessCellCountData()
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qf(tempMarshalDerToNat);      }
    }
    public int CreateGlobalDataArrayBounds()
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qg(tempMarshalDerToNat);      }
    }
    /// <summary>
    /// The controller is checked before the instance, then Module1.qh gets the instance first and
    /// the controller second. A null c throws NullReferenceException before any native call.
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
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.qh(tempMarshalDerToNat, tempMarshalDerToNat2);      }
    }
    /// <summary>
    /// Returns the int from Module1.qj. This method and AssignRegionsContiguous take no arguments,
    /// so which assignment runs is chosen only by which method is called.
    /// </summary>
    public int AssignRegionsRoundRobin()
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qj(tempMarshalDerToNat);      }
    }
    public int AssignRegionsContiguous()
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qk(tempMarshalDerToNat);      }
    }
    /// <summary>
    /// list is checked before the instance. procId goes through unchanged with no bounds check, and
    /// the native call receives the instance, procId, then list.
    /// </summary>
    public int GetRegionAssignmentList(int procId, vtkIntArray list)
    {
      unsafe
      {
        global::vtkIntArray* tempMarshalDerToNat = Module1.qd(
                (global::vtkObjectBase*) list.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempMarshalDerToNat2 = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.ql(tempMarshalDerToNat2, procId, tempMarshalDerToNat);      }
    }
    /// <summary>
    /// The three coordinates go to Module1.qm as floats in x, y, z order, followed by list. Nothing
    /// is returned, so the method's only effect is the native call's effect.
    /// </summary>
    public void GetAllProcessesBorderingOnPoint(float x, float y, float z,
      vtkIntArray list)
    {
      unsafe
      {
        global::vtkIntArray* tempMarshalDerToNat = Module1.qd(
                (global::vtkObjectBase*) list.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempMarshalDerToNat2 = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        Module1.qm(tempMarshalDerToNat2, x, y, z, tempMarshalDerToNat);      }
    }
    /// <summary>
    /// regionId is passed unchanged to Module1.qn; out-of-range ids are not caught in managed code.
    /// </summary>
    public int GetProcessAssignedToRegion(int regionId)
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qn(tempMarshalDerToNat, regionId);      }
    }
    /// <summary>
    /// Returns the native int unchanged rather than converting it to bool. The argument order,
    /// processId then regionId, matches GetProcessCellCountForRegion.
    /// </summary>
    public int HasData(int processId, int regionId)
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qo(tempMarshalDerToNat, processId, regionId);      }
    }
    public int GetProcessCellCountForRegion(int processId, int regionId)
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qp(tempMarshalDerToNat, processId, regionId);      }
    }
    /// <summary>
    /// Returns the int from Module1.qq for regionId, with no check on the id here.
    /// </summary>
    public int GetTotalProcessesInRegion(int regionId)
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qq(tempMarshalDerToNat, regionId);      }
    }
    /// <summary>
    /// processes is checked first, then the instance. The native call gets regionId before the
    /// array, mirroring GetRegionListForProcess with processId.
    /// </summary>
    public int GetProcessListForRegion(int regionId, vtkIntArray processes)
    {
      unsafe
      {
        global::vtkIntArray* tempMarshalDerToNat = Module1.qd(
                (global::vtkObjectBase*) processes.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempMarshalDerToNat2 = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qr(tempMarshalDerToNat2, regionId, tempMarshalDerToNat);      }
    }
    /// <summary>
    /// processId reaches Module1.qt unchanged, and its int result is returned directly.
    /// </summary>
    public int GetTotalRegionsForProcess(int processId)
    {
      unsafe
      {
        global::vtkPKdTree* tempMarshalDerToNat = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qt(tempMarshalDerToNat, processId);      }
    }
    public int GetRegionListForProcess(int processId, vtkIntArray regions)
    {
      unsafe
      {
        global::vtkIntArray* tempMarshalDerToNat = Module1.qd(
                (global::vtkObjectBase*) regions.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempMarshalDerToNat2 = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qu(tempMarshalDerToNat2, processId, tempMarshalDerToNat);      }
    }
    /// <summary>
    /// Three overloads share Module1.qw. This one passes only the two id lists, the next adds a
    /// vtkDataSet, and the last adds an int. The lists are checked in parameter order before the
    /// instance.
    /// </summary>
    public int GetCellListsForProcessRegions(int ProcessId,
      vtkIdList inRegionCells, vtkIdList onBoundaryCells)
    {
      unsafe
      {
        global::vtkIdList* tempMarshalDerToNat = Module1.qc(
                (global::vtkObjectBase*) inRegionCells.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkIdList* tempMarshalDerToNat2 = Module1.qc(
                (global::vtkObjectBase*) onBoundaryCells.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempMarshalDerToNat3 = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat3)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qw(tempMarshalDerToNat3, ProcessId, tempMarshalDerToNat,
                          tempMarshalDerToNat2);      }
    }
    public int GetCellListsForProcessRegions(int ProcessId,
      vtkDataSet @set, vtkIdList inRegionCells, vtkIdList onBoundaryCells)
    {
      unsafe
      {
        global::vtkDataSet* tempMarshalDerToNat3 = Module1.ik(
                (global::vtkObjectBase*) @set.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat3)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkIdList* tempMarshalDerToNat = Module1.qc(
                (global::vtkObjectBase*) inRegionCells.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkIdList* tempMarshalDerToNat2 = Module1.qc(
                (global::vtkObjectBase*) onBoundaryCells.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempMarshalDerToNat4 = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat4)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qw(tempMarshalDerToNat4, ProcessId, tempMarshalDerToNat3,
                          tempMarshalDerToNat, tempMarshalDerToNat2);      }
    }
    public int GetCellListsForProcessRegions(int ProcessId, int @set,
      vtkIdList inRegionCells, vtkIdList onBoundaryCells)
    {
      unsafe
      {
        global::vtkIdList* tempMarshalDerToNat = Module1.qc(
                (global::vtkObjectBase*) inRegionCells.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkIdList* tempMarshalDerToNat2 = Module1.qc(
                (global::vtkObjectBase*) onBoundaryCells.GetNativePointer().ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat2)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        global::vtkPKdTree* tempMarshalDerToNat3 = Module1.pz(
                (global::vtkObjectBase*) m_instance.ToPointer());
        if(IntPtr.Zero == (IntPtr) tempMarshalDerToNat3)
        {
          throw new System.ApplicationException(
                  "Could not downcast pointer to native class.");        }
        return Module1.qw(tempMarshalDerToNat3, ProcessId, @set, tempMarshalDerToNat,
                          tempMarshalDerToNat2);      }
    }
    /// <summary>
    /// A throw from Module1.qe or SetNativePointer leaves created false, so the finally block
    /// disposes the wrapper.
    /// </summary>
    public vtkPKdTree()
        :base(false)
    {
      bool created = false;
      try
      {
        IntPtr tempReturn;
        unsafe
        {
          global::vtkPKdTree* tempReturn2 = Module1.qe();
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
    /// Unlike the other wrappers, the true branch calls LateBoundOverride inside try, so
    /// base.Dispose in finally still runs if that call throws. The branch for a false flag skips
    /// it.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.I1)] 
                                     bool disposing)
    {
      if(disposing)
      {
        try
        {
          LateBoundOverride();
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
    public vtkPKdTree(bool donothing)
        :base(donothing)
    {
    }
    /// <summary>
    /// Besides NewInstance and SafeDownCast here, vtkDistributedDataFilter.GetKdtree builds its
    /// result through this constructor with false.
    /// </summary>
    public vtkPKdTree(IntPtr native, bool bConst)
        :base(native, bConst)
    {
    }
    private void LateBoundOverride()
    {
    }
  }
}
