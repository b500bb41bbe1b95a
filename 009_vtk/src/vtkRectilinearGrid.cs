/*
 * Wraps a native rectilinear grid and forwards point lookup, dimension and extent calls to it.
 * Each instance method downcasts the inherited m_instance through Module1.vtkRectilinearGridDown
 * and throws ApplicationException when that gives zero. It then calls one Module1 function,
 * passing its arguments unchanged. No grid state is held on the managed side, so each getter
 * queries native code again. A constructor either allocates through vtkRectilinearGridNew, wraps
 * an existing pointer, or passes a flag to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{
public class vtkRectilinearGrid : vtkDataSet {
  public string GetClassName()
  {
    IntPtr local0;
    unsafe {
      global::vtkRectilinearGrid* local1;
      sbyte* local2;
      // A zero downcast result stops the call before any native method runs.
      local1 = (global::vtkRectilinearGrid*)Module1.vtkRectilinearGridDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkObjectBaseGetClassName((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    // A zero name pointer becomes null here instead of throwing.
    return Marshal.PtrToStringAnsi( local0 );
  }

  public vtkRectilinearGrid NewInstance()
  {
    IntPtr local0;
    unsafe {
      global::vtkRectilinearGrid* local1;
      global::vtkRectilinearGrid* local2;
      local1 = (global::vtkRectilinearGrid*)Module1.vtkRectilinearGridDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkRectilinearGridNewInstance(local1);
      local0 = (IntPtr)local2;
    }
    // The new native pointer is wrapped with bConst false, without a zero check.
    return new vtkRectilinearGrid(local0, false);
  }

  /// <summary>
  /// Only the vtkObject step throws. A zero vtkRectilinearGridDown result is still wrapped, so the
  /// returned object is never null and a null test cannot show whether the cast matched.
  /// </summary>
  public static vtkRectilinearGrid SafeDownCast( vtkObject o )
  {
    IntPtr local0;
    unsafe {
      global::vtkObject* local1;
      global::vtkRectilinearGrid* local2;
      // A null o throws NullReferenceException at GetNativePointer.
      local1 = Module1.vtkObjectDown((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      local2 = Module1.vtkRectilinearGridDown((global::vtkObjectBase*)local1);
      local0 = (IntPtr)local2;
    }
    return new vtkRectilinearGrid(local0, false);
  }

  public int FindPoint( double x, double y, double z )
  {
    unsafe {
      global::vtkRectilinearGrid* local1;
      local1 = (global::vtkRectilinearGrid*)Module1.vtkRectilinearGridDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The three coordinates pass by value. The native int comes back unchanged, with no managed
      // mapping of any special result.
      return Module1.vtkRectilinearGridFindPoint(local1, x, y, z);
    }
  }

  public void SetDimensions( int i, int j, int k )
  {
    unsafe {
      global::vtkRectilinearGrid* local1;
      local1 = (global::vtkRectilinearGrid*)Module1.vtkRectilinearGridDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // i, j and k go to native code as given, and nothing here checks that they are positive.
      Module1.vtkRectilinearGridSetDimensions(local1, i, j, k);
    }
  }

  public int GetDataDimension()
  {
    unsafe {
      global::vtkRectilinearGrid* local1;
      local1 = (global::vtkRectilinearGrid*)Module1.vtkRectilinearGridDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Queried from native code on every call, so it reflects the latest dimensions or extent
      // set.
      return Module1.vtkRectilinearGridGetDataDimension(local1);
    }
  }

  public void SetExtent( int x1, int x2, int y1, int y2, int z1, int z2 )
  {
    unsafe {
      global::vtkRectilinearGrid* local1;
      local1 = (global::vtkRectilinearGrid*)Module1.vtkRectilinearGridDown((global::vtkObjectBase*)m_instance.ToPointer());
      if (IntPtr.Zero == (IntPtr)local1) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The six ints are passed in parameter order, grouped by axis. For example, SetExtent(0, 9,
      // 0, 4, 0, 0) sends 0 and 9 as x1 and x2, then 0 and 4 as y1 and y2, then 0 and 0 as z1 and
      // z2.
      Module1.vtkRectilinearGridSetExtent(local1, x1, x2, y1, y2, z1, z2);
    }
  }

  public unsafe vtkRectilinearGrid() : base( false )
  {
      bool created = false;
      try {
        IntPtr local_raw;
        local_raw = new IntPtr(Module1.vtkRectilinearGridNew());
        // If vtkRectilinearGridNew or SetNativePointer throws, created stays false, and the
        // finally disposes the base before the exception propagates.
        SetNativePointer( local_raw );
        created = true;
      }
      finally {
        if (!created) {
          base.Dispose( true );
        }
      }
    }

  public unsafe vtkRectilinearGrid( [MarshalAs(UnmanagedType.U1)] bool donothing ) : base( donothing )
  {
  }

  /// <summary>
  /// Wraps an existing native pointer; native and bConst go to the base unchanged.
  /// </summary>
  public vtkRectilinearGrid( IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst ) : base(native, bConst)
  {
  }

  private void __MarshalFree()
  {
  }

  /// <summary>
  /// When A_0 is true, the empty __MarshalFree runs, then base.Dispose(true) in a finally. When A_0
  /// is false, only base.Dispose(false) runs.
  /// </summary>
  protected override void Dispose( [MarshalAs(UnmanagedType.U1)] bool A_0 )
  {
    if (A_0) {
      try {
        __MarshalFree();
      } finally { base.Dispose( true ); }
    }      else
    {
      base.Dispose( false );
    }
  }
}

}
