/*
 * Wraps a native BSP intersection object for managed callers. Each instance member first downcasts
 * the stored native pointer m_instance with the class-specific native SafeDownCast and throws
 * ApplicationException when that gives IntPtr.Zero. Only then does it forward its arguments
 * unchanged to the matching NativeMethods entry point. Region queries (count, box, sphere, cell)
 * return the native int as is, and the data-bounds setting is changed through a value setter or
 * through separate On and Off calls. Object arguments such as cuts and cells are downcast and
 * checked the same way before the forwarded call, so a wrong native type fails in managed code.
 */
using System;
using System.Runtime.InteropServices;
using vtk;

namespace vtk {
   /// <summary>
   /// Declares no managed fields, so every value a member returns comes from the native object
   /// reached through the inherited m_instance.
   /// </summary>
   public class vtkBSPIntersections : vtkObject {
      /// <summary>
      /// Confirms the native pointer downcasts to this class, then reads the name through the
      /// base-object accessor; Marshal.PtrToStringAnsi copies the native ANSI characters into a new
      /// managed string.
      /// </summary>
      public new string GetClassName()
      {
         unsafe {
            IntPtr tmp0;
            // A zero result means the downcast failed; throwing here keeps a zero pointer out of
            // the native call below.
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal return value native > managed
            return Marshal.PtrToStringAnsi(NativeMethods.vtkObjectBase_GetClassName(tmp0));
         }
      }
      /// <summary>
      /// Asks the native object for a new instance and wraps the returned pointer with bConst
      /// false; every call builds a new managed wrapper object.
      /// </summary>
      public new vtkBSPIntersections NewInstance()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            IntPtr retVal__tmpout = NativeMethods.vtkBSPIntersections_NewInstance(tmp0);
            // Marshal return value native > managed
            return new vtkBSPIntersections(retVal__tmpout, false);
         }
      }
      /// <summary>
      /// Casts in two native steps: the argument's pointer to the generic object type, checked for
      /// zero, then to this class. o must not be null, because GetNativePointer is called on it
      /// directly and would throw NullReferenceException.
      /// </summary>
      public static new vtkBSPIntersections SafeDownCast(vtkObject o)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkObject_SafeDownCast(o.GetNativePointer());
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            IntPtr retVal__tmpout = NativeMethods.vtkBSPIntersections_SafeDownCast(tmp0);
            // Marshal return value native > managed
            return new vtkBSPIntersections(retVal__tmpout, false);
         }
      }
      /// <summary>
      /// Both the cuts argument and this instance are downcast and checked before the native setter
      /// runs, so a failed check throws before SetCuts reaches native code.
      /// </summary>
      public void SetCuts(vtkBSPCuts cuts)
      {
         unsafe {
            IntPtr tmp1;
            tmp1 = NativeMethods.vtkBSPCuts_SafeDownCast(cuts.GetNativePointer());
            if (tmp1 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            IntPtr cuts__tmpin = tmp1;
            // Wrappee method call
            NativeMethods.vtkBSPIntersections_SetCuts(tmp0, cuts__tmpin);
         }
      }
      /// <summary>
      /// Returns the native count unchanged; nothing in this class checks regionId values against
      /// it, so the query methods below pass any regionId straight through.
      /// </summary>
      public int GetNumberOfRegions()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkBSPIntersections_GetNumberOfRegions(tmp0);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Forwards regionId and the box limits in the order xmin, xmax, ymin, ymax, zmin, zmax, so
      /// each axis is a min/max pair. For example, a unit box at the origin is queried as (r, 0, 1,
      /// 0, 1, 0, 1). The int result is returned as is.
      /// </summary>
      public int IntersectsBox(int regionId, double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            int regionId__tmpin = regionId;
            // The __tmpin locals are plain value copies; ints and doubles reach the native call
            // with no conversion.
            double xmin__tmpin = xmin;
            double xmax__tmpin = xmax;
            double ymin__tmpin = ymin;
            double ymax__tmpin = ymax;
            double zmin__tmpin = zmin;
            double zmax__tmpin = zmax;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkBSPIntersections_IntersectsBox(tmp0, regionId__tmpin, xmin__tmpin, xmax__tmpin, ymin__tmpin, ymax__tmpin, zmin__tmpin, zmax__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Takes the squared radius, not the radius: a sphere of radius 3 centred at (1, 2, 0) is
      /// queried as (r, 1, 2, 0, 9). The value is forwarded without squaring or a sign check.
      /// </summary>
      public int IntersectsSphere2(int regionId, double x, double y, double z, double rSquared)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            int regionId__tmpin = regionId;
            double x__tmpin = x;
            double y__tmpin = y;
            double z__tmpin = z;
            double rSquared__tmpin = rSquared;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkBSPIntersections_IntersectsSphere2(tmp0, regionId__tmpin, x__tmpin, y__tmpin, z__tmpin, rSquared__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// The cell is downcast before this instance. A null cell therefore throws
      /// NullReferenceException from GetNativePointer, and a cell of the wrong native type throws
      /// ApplicationException, both before the native query. cellRegion is forwarded unchanged.
      /// </summary>
      public int IntersectsCell(int regionId, vtkCell cell, int cellRegion)
      {
         unsafe {
            IntPtr tmp1;
            tmp1 = NativeMethods.vtkCell_SafeDownCast(cell.GetNativePointer());
            if (tmp1 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            int regionId__tmpin = regionId;
            IntPtr cell__tmpin = tmp1;
            int cellRegion__tmpin = cellRegion;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkBSPIntersections_IntersectsCell(tmp0, regionId__tmpin, cell__tmpin, cellRegion__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Forwards any int c unchanged; nothing here limits it to 0 or 1.
      /// </summary>
      public void SetComputeIntersectionsUsingDataBounds(int c)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            int c__tmpin = c;
            // Wrappee method call
            NativeMethods.vtkBSPIntersections_SetComputeIntersectionsUsingDataBounds(tmp0, c__tmpin);
         }
      }
      /// <summary>
      /// Has its own native entry point that takes no argument, instead of calling the setter above
      /// with a fixed value.
      /// </summary>
      public void ComputeIntersectionsUsingDataBoundsOn()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            NativeMethods.vtkBSPIntersections_ComputeIntersectionsUsingDataBoundsOn(tmp0);
         }
      }
      public void ComputeIntersectionsUsingDataBoundsOff()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkBSPIntersections_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            NativeMethods.vtkBSPIntersections_ComputeIntersectionsUsingDataBoundsOff(tmp0);
         }
      }
      /// <summary>
      /// Passes false to the base constructor, then creates the native object and stores it with
      /// SetNativePointer. The success flag lets the finally block call base.Dispose(true) only
      /// when one of those two steps threw, so the partly built wrapper is disposed while the
      /// exception still propagates.
      /// </summary>
      public vtkBSPIntersections() : base(false)
      {
         bool success = false;
         try
         {
            IntPtr tmp5;
            // Wrappee method call
            tmp5 = NativeMethods.vtkBSPIntersections_New();
            SetNativePointer(tmp5);
            success = true;
         }
         finally
         {
            if (!success)
              base.Dispose(true);
         }
      }
      public vtkBSPIntersections([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      /// <summary>
      /// Wraps an existing native pointer and creates nothing; NewInstance and SafeDownCast use
      /// this constructor with bConst false.
      /// </summary>
      public vtkBSPIntersections(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }
      /// <summary>
      /// With true, base.Dispose(true) sits in a finally block so it runs even if the try body
      /// (empty here) throws; with false, only base.Dispose(false) runs.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool notused)
      {
         if (notused)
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
           base.Dispose(false);
      }
   }
}
