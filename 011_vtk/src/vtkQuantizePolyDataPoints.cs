/*
 * Wraps a native object in a managed subclass of vtkCleanPolyData, so its configuration members
 * are inherited. This class adds only GetClassName, NewInstance, SafeDownCast, the constructors
 * and Dispose. Each instance method first downcasts m_instance through Module1 and throws
 * ApplicationException when that yields IntPtr.Zero.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

 public class vtkQuantizePolyDataPoints : vtkCleanPolyData {

   public new string GetClassName() {
      IntPtr ptr = Module1.vtkQuantizePolyDataPointsSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkObjectBase_GetClassName(ptr);
      return Marshal.PtrToStringAnsi(ptr2);
   }

   public new vtkQuantizePolyDataPoints NewInstance() {
      IntPtr ptr = Module1.vtkQuantizePolyDataPointsSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuantizePolyDataPoints_NewInstance(ptr);
      return new vtkQuantizePolyDataPoints(ptr2, false);
   }
   /// <summary>
   /// Downcasts o's pointer to the generic object type first and throws if that gives IntPtr.Zero.
   /// It then downcasts to this type and wraps the result with bConst false. A null o throws
   /// NullReferenceException.
   /// </summary>
   public static new vtkQuantizePolyDataPoints SafeDownCast(vtkObject o) {
      IntPtr ptr = Module1.vtkObjectSafeDownCast(o.GetNativePointer());
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuantizePolyDataPointsSafeDownCast(ptr);
      return new vtkQuantizePolyDataPoints(ptr2, false);
   }


    public vtkQuantizePolyDataPoints() : base(false) {  
       bool success = false;
       try {
          IntPtr ptr = Module1.vtkQuantizePolyDataPoints_new();
          this.SetNativePointer(ptr);
          success = true;
       }
       finally {
          if (!success) {
             this.Dispose(true);
          }
       }
    }




    public vtkQuantizePolyDataPoints([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
    }

    public vtkQuantizePolyDataPoints(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native,bConst) {
    }

    /// <summary>
    /// Both true and false are passed straight to the base. The empty try adds no cleanup of its
    /// own.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
      if (disposing) {
        try {
        }
        finally {
          base.Dispose(true);
        }
      }
      else {
        base.Dispose(false);
      }

    }
 }
}
