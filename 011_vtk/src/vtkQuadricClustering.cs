/*
 * Exposes a native object to managed code through these methods: per-axis or combined division
 * counts, division origin and spacing, reading the counts back, reaching a feature-edges object,
 * and feeding input through StartAppend, Append and EndAppend. Each method downcasts the inherited
 * m_instance pointer through Module1 just before its native call and throws ApplicationException
 * on IntPtr.Zero. No setting is cached on the managed side, so every getter reads from the native
 * object. The wrapper enforces no order among the append calls and forwards each one as it comes.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

 public class vtkQuadricClustering : vtkPolyDataAlgorithm {

   public new string GetClassName() {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkObjectBase_GetClassName(ptr);
      return Marshal.PtrToStringAnsi(ptr2);
   }

   public new vtkQuadricClustering NewInstance() {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuadricClustering_NewInstance(ptr);
      return new vtkQuadricClustering(ptr2, false);
   }
   public static new vtkQuadricClustering SafeDownCast(vtkObject o) {
      IntPtr ptr = Module1.vtkObjectSafeDownCast(o.GetNativePointer());
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuadricClusteringSafeDownCast(ptr);
      return new vtkQuadricClustering(ptr2, false);
   }

   public void SetNumberOfXDivisions(int num) {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_SetNumberOfXDivisions(ptr, num);
   }

   public void SetNumberOfYDivisions(int num) {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_SetNumberOfYDivisions(ptr, num);
   }

   public void SetNumberOfZDivisions(int num) {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_SetNumberOfZDivisions(ptr, num);
   }

   /// <summary>
   /// Sends all three counts in one native call instead of going through the per-axis setters. No
   /// range check is made here, so zero or negative values reach the native side unchanged.
   /// </summary>
   public void SetNumberOfDivisions(int div0, int div1, int div2) {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_SetNumberOfDivisions3(ptr, div0, div1, div2);
   }

   public int[] GetNumberOfDivisions() {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr result = Module1.vtkQuadricClustering_GetNumberOfDivisions(ptr);


      // The returned pointer is treated as the start of three consecutive 32-bit integers, which
      // are copied out below.
      IntPtr ptr2 = result;


       int[] result2 = new int[3];
       uint i;
       for (i = 0; i < 3; i++)
           result2[i] = System.Runtime.InteropServices.Marshal.ReadInt32(ptr2, (int)(i*4));


        return result2;
    }

   public void SetDivisionOrigin(double x, double y, double z) {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_SetDivisionOrigin(ptr, x, y, z);
   }

   public void SetDivisionSpacing(double x, double y, double z) {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_SetDivisionSpacing(ptr, x, y, z);
   }

   public vtkFeatureEdges GetFeatureEdges() {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      // Each call wraps the returned pointer in a new vtkFeatureEdges object with bConst false, so
      // two calls give two distinct wrappers around the pointer the native side hands back.
      IntPtr ptr2 = Module1.vtkQuadricClustering_GetFeatureEdges(ptr);
      return new vtkFeatureEdges(ptr2, false);
   }

   /// <summary>
   /// The six bounds are forwarded in argument order: the x pair, then the y pair, then the z pair.
   /// Nothing here checks that either value of a pair is the smaller.
   /// </summary>
   public void StartAppend(double x0, double x1, double y0, double y1, double z0, double z1) {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_StartAppend(ptr, x0, x1, y0, y1, z0, z1);
   }

   public void Append(vtkPolyData piece) {
      // The piece is downcast before this object, so a piece of the wrong native type raises the
      // exception first. A null piece throws NullReferenceException before either check.
      IntPtr ptr = Module1.vtkPolyDataSafeDownCast(piece.GetNativePointer());
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr2 == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_Append(ptr2, ptr);
   }
   public void EndAppend() {
      IntPtr ptr = Module1.vtkQuadricClusteringSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkQuadricClustering_EndAppend(ptr);
   }


    public vtkQuadricClustering() : base(false) {  
       bool success = false;
       try {
          IntPtr ptr = Module1.vtkQuadricClustering_new();
          this.SetNativePointer(ptr);
          success = true;
       }
       finally {
          // A failure in native allocation or SetNativePointer leaves success false, so the partly
          // built wrapper is disposed before the exception escapes.
          if (!success) {
             this.Dispose(true);
          }
       }
    }




    public vtkQuadricClustering([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
    }

    public vtkQuadricClustering(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native,bConst) {
    }

    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
      if (disposing) {
        // The try block is empty, so the finally only guarantees that base.Dispose(true) runs.
        // This class releases nothing of its own, and both branches pass the flag straight
        // through.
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
