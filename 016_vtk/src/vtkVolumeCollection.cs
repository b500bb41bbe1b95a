/*
 * Wraps a native collection of volumes, a subtype of the prop collection wrapper. AddItem stores a
 * volume's checked native pointer. GetNextVolume and GetNextItem each wrap the pointer the native
 * side returns in a new vtkVolume, with the traversal position kept in the native collection.
 * GetNextItem hides the base class method of the same name, so which one runs depends on the
 * static type of the reference. Every call first resolves this object's pointer through
 * GetNativeInstance, which throws ApplicationException on a zero downcast result.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkVolumeCollection : vtkPropCollection {
    private static IntPtr CheckDownCast(IntPtr ptr) {
      if (ptr == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      return ptr;
    }

    private IntPtr GetNativeInstance() {
      return CheckDownCast(vtkVolumeCollection.vtkVolumeCollection_SafeDownCast_2(m_instance));
    }

    public new string GetClassName() {
      IntPtr ptr0;
      {
        unsafe {
          ptr0 = vtkVolumeCollection.vtkVolumeCollection_GetClassName_0(GetNativeInstance());
        }
      }

      return Marshal.PtrToStringAnsi(ptr0);
    }

    public new vtkVolumeCollection NewInstance() {
      IntPtr ptr0;
      vtkVolumeCollection ret1;
      unsafe {
        ptr0 = vtkVolumeCollection.vtkVolumeCollection_NewInstance_1(GetNativeInstance());
      }

      ret1 = new vtkVolumeCollection(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// A null o throws NullReferenceException, and an o holding a zero pointer throws
    /// ApplicationException before the native downcast runs.
    /// </summary>
    public static new vtkVolumeCollection SafeDownCast(vtkObject o) {
      IntPtr ptr0;
      vtkVolumeCollection ret1;
      {
        unsafe {
          ptr0 = vtkVolumeCollection.vtkVolumeCollection_SafeDownCast_2(CheckDownCast(o.GetNativePointer()));
        }
      }

      ret1 = new vtkVolumeCollection(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// The volume's pointer is validated first, so a null or empty volume wrapper stops before the
    /// collection's own pointer is resolved and nothing is added.
    /// </summary>
    public void AddItem(vtkVolume a) {
      unsafe {
        IntPtr volume = CheckDownCast(a.GetNativePointer());
        vtkVolumeCollection.vtkVolumeCollection_AddItem_3(GetNativeInstance(), volume);
      }
    }

    public vtkVolume GetNextVolume() {
      IntPtr ptr0;
      vtkVolume ret1;
      unsafe {
        ptr0 = vtkVolumeCollection.vtkVolumeCollection_GetNextVolume_4(GetNativeInstance());
      }

      // Each call builds a fresh vtkVolume around the returned pointer, so the same native volume
      // seen twice gives two distinct managed objects.
      ret1 = new vtkVolume(ptr0, false);
      return ret1;
    }

    public new vtkVolume GetNextItem() {
      IntPtr ptr0;
      vtkVolume ret1;
      unsafe {
        ptr0 = vtkVolumeCollection.vtkVolumeCollection_GetNextItem_5(GetNativeInstance());
      }

      ret1 = new vtkVolume(ptr0, false);
      return ret1;
    }

    /// <summary>
    /// If native creation or SetNativePointer throws, the base is disposed and the original
    /// exception is rethrown.
    /// </summary>
    public vtkVolumeCollection() : base(false) {
      try {
        {
          unsafe {
            IntPtr ptr = vtkVolumeCollection.vtkVolumeCollection_New_6();
            SetNativePointer(ptr);
          }
        }
      }
      catch (Exception) {
        base.Dispose(true);
        throw;
      }
    }

    public vtkVolumeCollection(bool donothing) : base(donothing) {
    }

    public vtkVolumeCollection(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Both branches hand the same flag to base.Dispose.
    /// </summary>
    protected override void Dispose(bool a) {
      if (a) {
        base.Dispose(true);
        return;
      }

      base.Dispose(false);
    }
  }
}
