/*
 * Wraps a native object in a managed vtkPolyDataAlgorithm subclass that adds only type identity,
 * NewInstance, downcasting, construction and disposal; every other member comes from the base
 * class. GetClassName and NewInstance downcast the inherited m_instance through Module1 before
 * calling native code, and throw ApplicationException when the result is IntPtr.Zero.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

 public class vtkQuadricDecimation : vtkPolyDataAlgorithm {

   public new string GetClassName() {
      IntPtr ptr = Module1.vtkQuadricDecimationSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkObjectBase_GetClassName(ptr);
      return Marshal.PtrToStringAnsi(ptr2);
   }

   public new vtkQuadricDecimation NewInstance() {
      IntPtr ptr = Module1.vtkQuadricDecimationSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuadricDecimation_NewInstance(ptr);
      // The new native object is wrapped with bConst false, the same flag that SafeDownCast passes
      // to the pointer-based constructor.
      return new vtkQuadricDecimation(ptr2, false);
   }
   public static new vtkQuadricDecimation SafeDownCast(vtkObject o) {
      IntPtr ptr = Module1.vtkObjectSafeDownCast(o.GetNativePointer());
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuadricDecimationSafeDownCast(ptr);
      return new vtkQuadricDecimation(ptr2, false);
   }


    public vtkQuadricDecimation() : base(false) {  
       bool success = false;
       try {
          IntPtr ptr = Module1.vtkQuadricDecimation_new();
          this.SetNativePointer(ptr);
          success = true;
       }
       finally {
          // If native allocation or SetNativePointer throws, the wrapper disposes itself before
          // the exception propagates.
          if (!success) {
             this.Dispose(true);
          }
       }
    }




    public vtkQuadricDecimation([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
    }

    public vtkQuadricDecimation(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native,bConst) {
    }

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
