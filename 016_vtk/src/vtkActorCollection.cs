/*
 * Wraps a native collection of actors. Items are added by passing their native pointers, and each
 * getter wraps whatever actor pointer the native side returns in a new vtkActor. GetNextActor and
 * GetNextItem read through a traversal position kept by the native collection, so interleaved
 * callers all advance that one position. SafeDownCast asks the native side to cast another wrapped
 * object's pointer to this type. Construction and disposal follow the same pattern as
 * vtkAbstractVolumeMapper.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
  public class vtkActorCollection : vtkPropCollection
  {
    public string GetClassName()
    {
      IntPtr tempret = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_GetClassName_01(m_instance));
      return Marshal.PtrToStringAnsi(tempret);
    }
    public vtkActorCollection NewInstance()
    {
      IntPtr tempret = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_NewInstance_02(m_instance));
      return new vtkActorCollection(tempret, false);
    }
    public static vtkActorCollection SafeDownCast(vtkObject o)
    {
      // o must not be null, because its pointer is read before the native call. Whatever pointer
      // comes back is wrapped as it is.
      IntPtr tempret = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_SafeDownCast_03(o.GetNativePointer()));
      return new vtkActorCollection(tempret, false);
    }
    public void AddItem(vtkActor a)
    {
      // A null a throws before anything reaches the native collection, since GetNativePointer is
      // called on it directly.
      vtkActorCollectionNativeMethods.vtkActorCollection_AddItem_04(m_instance, a.GetNativePointer());
    }
    public vtkActor GetNextActor()
    {
      IntPtr tempret = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_GetNextActor_05(m_instance));
      // Each call wraps the returned pointer in a new vtkActor with bConst false.
      return new vtkActor(tempret, false);
    }
    public vtkActor GetLastActor()
    {
      IntPtr tempret = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_GetLastActor_06(m_instance));
      return new vtkActor(tempret, false);
    }
    public vtkActor GetNextItem()
    {
      IntPtr tempret = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_GetNextItem_07(m_instance));
      return new vtkActor(tempret, false);
    }
    public vtkActor GetLastItem()
    {
      IntPtr tempret = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_GetLastItem_08(m_instance));
      return new vtkActor(tempret, false);
    }
    public void ApplyProperties(vtkProperty p)
    {
      // A null p throws on GetNativePointer before the native call is made.
      vtkActorCollectionNativeMethods.vtkActorCollection_ApplyProperties_09(m_instance, p.GetNativePointer());
    }
    public vtkActorCollection() : base(false)
    {
      bool bSucceed = false;
      try
      {
        IntPtr ptr = (IntPtr)(vtkActorCollectionNativeMethods.vtkActorCollection_new_10());
        SetNativePointer(ptr);
        bSucceed = true;
      }
      finally
      {
        if (bSucceed == false)
        {
          // Runs only when native creation or SetNativePointer threw. It releases the wrapper
          // before the exception leaves the constructor.
          base.Dispose(true);
        }
      }
    }

    public vtkActorCollection(bool donothing) : base(donothing)
    {
    }

    public vtkActorCollection(IntPtr native, bool bConst) : base(native, bConst)
    {
    }

    /// <summary>
    /// Both branches end in the base Dispose. The empty try only serves to place base.Dispose(true)
    /// in a finally.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing == true)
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
