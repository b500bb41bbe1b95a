/*
 * Wraps a native node object that links to others through child, left, right and up references.
 * Each instance member downcasts m_instance, throws ApplicationException on a zero result and
 * forwards to NativeMethods. Two setters pass bounds and data bounds as six doubles, and four
 * getters copy three doubles from a native pointer into a new managed array. Link setters downcast
 * each node argument before this instance, so a bad argument throws before the native call.
 * Geometric queries take an int useDataBounds flag, forward it unchanged and return the native int
 * or double result as is.
 */
using System;
using System.Runtime.InteropServices;
using vtk;

namespace vtk {
   /// <summary>
   /// Declares no managed fields; node links and bounds live only on the native side, reached
   /// through the inherited m_instance.
   /// </summary>
   public class vtkKdNode : vtkObject {
      /// <summary>
      /// Checks the downcast, then copies the native ANSI class name into a new managed string.
      /// </summary>
      public new string GetClassName()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal return value native > managed
            return Marshal.PtrToStringAnsi(NativeMethods.vtkObjectBase_GetClassName(tmp0));
         }
      }
      /// <summary>
      /// Wraps the native NewInstance result with bConst false; each call yields a new managed
      /// wrapper.
      /// </summary>
      public new vtkKdNode NewInstance()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            IntPtr retVal__tmpout = NativeMethods.vtkKdNode_NewInstance(tmp0);
            // Marshal return value native > managed
            return new vtkKdNode(retVal__tmpout, false);
         }
      }
      /// <summary>
      /// Two native casts: the argument's pointer to the generic object type, checked for zero,
      /// then to this class. A null o throws NullReferenceException from GetNativePointer.
      /// </summary>
      public static new vtkKdNode SafeDownCast(vtkObject o)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkObject_SafeDownCast(o.GetNativePointer());
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            IntPtr retVal__tmpout = NativeMethods.vtkKdNode_SafeDownCast(tmp0);
            // Marshal return value native > managed
            return new vtkKdNode(retVal__tmpout, false);
         }
      }
      /// <summary>
      /// Forwards six doubles in the order given. For example, SetBounds(0, 10, -5, 5, 0, 1) sends
      /// x1=0, x2=10, y1=-5, y2=5, z1=0, z2=1. No x1 &lt;= x2 style check is made here.
      /// </summary>
      public void SetBounds(double x1, double x2, double y1, double y2, double z1, double z2)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x1__tmpin = x1;
            double x2__tmpin = x2;
            double y1__tmpin = y1;
            double y2__tmpin = y2;
            double z1__tmpin = z1;
            double z2__tmpin = z2;
            // Wrappee method call
            NativeMethods.vtkKdNode_SetBounds(tmp0, x1__tmpin, x2__tmpin, y1__tmpin, y2__tmpin, z1__tmpin, z2__tmpin);
         }
      }
      /// <summary>
      /// Same argument layout and order as SetBounds, but forwarded to a separate native entry
      /// point.
      /// </summary>
      public void SetDataBounds(double x1, double x2, double y1, double y2, double z1, double z2)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x1__tmpin = x1;
            double x2__tmpin = x2;
            double y1__tmpin = y1;
            double y2__tmpin = y2;
            double z1__tmpin = z1;
            double z2__tmpin = z2;
            // Wrappee method call
            NativeMethods.vtkKdNode_SetDataBounds(tmp0, x1__tmpin, x2__tmpin, y1__tmpin, y2__tmpin, z1__tmpin, z2__tmpin);
         }
      }
      /// <summary>
      /// Reads exactly three doubles through the pointer the native getter returns and copies them
      /// into a new array. The caller gets a snapshot: writing to the array does not change the
      /// node, and later native changes do not appear in it.
      /// </summary>
      public double[] GetMinBounds()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            double* retVal__tmpout = (double*) NativeMethods.vtkKdNode_GetMinBounds(tmp0).ToPointer();
            // Marshal return value native > managed
            double[] __tmp;
            // Fixed length 3; the loop reads offsets 0, 1 and 2 of the native buffer, which must
            // hold at least that many doubles.
            __tmp = new double[3];
            {
               // Copies element by element through the raw pointer; this dereference is why the
               // method needs the unsafe block.
               for (uint i = 0; i < 3; ++i)
               __tmp[i] = retVal__tmpout[i];
            }
            return __tmp;
         }
      }
      /// <summary>
      /// Same three-value copy as GetMinBounds, taken from a different native getter.
      /// </summary>
      public double[] GetMaxBounds()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            double* retVal__tmpout = (double*) NativeMethods.vtkKdNode_GetMaxBounds(tmp0).ToPointer();
            // Marshal return value native > managed
            double[] __tmp;
            __tmp = new double[3];
            {
               for (uint i = 0; i < 3; ++i)
               __tmp[i] = retVal__tmpout[i];
            }
            return __tmp;
         }
      }
      /// <summary>
      /// Same snapshot copy of three doubles, from the native data-bounds minimum getter.
      /// </summary>
      public double[] GetMinDataBounds()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            double* retVal__tmpout = (double*) NativeMethods.vtkKdNode_GetMinDataBounds(tmp0).ToPointer();
            // Marshal return value native > managed
            double[] __tmp;
            __tmp = new double[3];
            {
               for (uint i = 0; i < 3; ++i)
               __tmp[i] = retVal__tmpout[i];
            }
            return __tmp;
         }
      }
      /// <summary>
      /// Same snapshot copy of three doubles, from the native data-bounds maximum getter.
      /// </summary>
      public double[] GetMaxDataBounds()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            double* retVal__tmpout = (double*) NativeMethods.vtkKdNode_GetMaxDataBounds(tmp0).ToPointer();
            // Marshal return value native > managed
            double[] __tmp;
            __tmp = new double[3];
            {
               for (uint i = 0; i < 3; ++i)
               __tmp[i] = retVal__tmpout[i];
            }
            return __tmp;
         }
      }
      /// <summary>
      /// Downcasts left, then right, then this instance, and makes the native call only if all
      /// three succeed. A null left or right throws NullReferenceException from GetNativePointer
      /// before the native AddChildNodes call.
      /// </summary>
      public void AddChildNodes(vtkKdNode left, vtkKdNode right)
      {
         unsafe {
            IntPtr tmp1;
            tmp1 = NativeMethods.vtkKdNode_SafeDownCast(left.GetNativePointer());
            if (tmp1 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            IntPtr left__tmpin = tmp1;
            IntPtr tmp2;
            tmp2 = NativeMethods.vtkKdNode_SafeDownCast(right.GetNativePointer());
            if (tmp2 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            IntPtr right__tmpin = tmp2;
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            NativeMethods.vtkKdNode_AddChildNodes(tmp0, left__tmpin, right__tmpin);
         }
      }
      /// <summary>
      /// Takes no arguments; any managed wrappers the caller still holds for the child nodes are
      /// not touched by this method.
      /// </summary>
      public void DeleteChildNodes()
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            NativeMethods.vtkKdNode_DeleteChildNodes(tmp0);
         }
      }
      /// <summary>
      /// Unlike most members here, tmp0 holds the argument and tmp1 this instance; the native call
      /// receives tmp1 as the target and left__tmpin as the value.
      /// </summary>
      public void SetLeft(vtkKdNode left)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(left.GetNativePointer());
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            IntPtr left__tmpin = tmp0;
            IntPtr tmp1;
            tmp1 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp1 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            NativeMethods.vtkKdNode_SetLeft(tmp1, left__tmpin);
         }
      }
      /// <summary>
      /// Same order as SetLeft: the argument right is checked first, then this instance, before the
      /// native setter runs.
      /// </summary>
      public void SetRight(vtkKdNode right)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(right.GetNativePointer());
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            IntPtr right__tmpin = tmp0;
            IntPtr tmp1;
            tmp1 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp1 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            NativeMethods.vtkKdNode_SetRight(tmp1, right__tmpin);
         }
      }
      /// <summary>
      /// Same order as SetLeft and SetRight: up is checked first, then this instance, before the
      /// native call.
      /// </summary>
      public void SetUp(vtkKdNode up)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(up.GetNativePointer());
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            IntPtr up__tmpin = tmp0;
            IntPtr tmp1;
            tmp1 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp1 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Wrappee method call
            NativeMethods.vtkKdNode_SetUp(tmp1, up__tmpin);
         }
      }
      /// <summary>
      /// Forwards the box as x1, x2, y1, y2, z1, z2 plus the useDataBounds int unchanged; the
      /// native code decides what each flag value means, and the int result is returned as is.
      /// </summary>
      public int IntersectsBox(double x1, double x2, double y1, double y2, double z1, double z2, int useDataBounds)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x1__tmpin = x1;
            double x2__tmpin = x2;
            double y1__tmpin = y1;
            double y2__tmpin = y2;
            double z1__tmpin = z1;
            double z2__tmpin = z2;
            int useDataBounds__tmpin = useDataBounds;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkKdNode_IntersectsBox(tmp0, x1__tmpin, x2__tmpin, y1__tmpin, y2__tmpin, z1__tmpin, z2__tmpin, useDataBounds__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Takes the squared radius: a sphere of radius 2 at (0, 0, 5) is queried as (0, 0, 5, 4,
      /// flag). No squaring or sign check happens here.
      /// </summary>
      public int IntersectsSphere2(double x, double y, double z, double rSquared, int useDataBounds)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x__tmpin = x;
            double y__tmpin = y;
            double z__tmpin = z;
            double rSquared__tmpin = rSquared;
            int useDataBounds__tmpin = useDataBounds;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkKdNode_IntersectsSphere2(tmp0, x__tmpin, y__tmpin, z__tmpin, rSquared__tmpin, useDataBounds__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Downcasts pi before this instance, so a null or wrongly typed pi throws before the native
      /// query; the flag is forwarded unchanged.
      /// </summary>
      public int IntersectsRegion(vtkPlanesIntersection pi, int useDataBounds)
      {
         unsafe {
            IntPtr tmp1;
            tmp1 = NativeMethods.vtkPlanesIntersection_SafeDownCast(pi.GetNativePointer());
            if (tmp1 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            IntPtr pi__tmpin = tmp1;
            int useDataBounds__tmpin = useDataBounds;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkKdNode_IntersectsRegion(tmp0, pi__tmpin, useDataBounds__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Same argument order as IntersectsBox but forwarded to the native containment test; the int
      /// result is not converted to bool.
      /// </summary>
      public int ContainsBox(double x1, double x2, double y1, double y2, double z1, double z2, int useDataBounds)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x1__tmpin = x1;
            double x2__tmpin = x2;
            double y1__tmpin = y1;
            double y2__tmpin = y2;
            double z1__tmpin = z1;
            double z2__tmpin = z2;
            int useDataBounds__tmpin = useDataBounds;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkKdNode_ContainsBox(tmp0, x1__tmpin, x2__tmpin, y1__tmpin, y2__tmpin, z1__tmpin, z2__tmpin, useDataBounds__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Forwards the point and flag unchanged and returns the native int as is.
      /// </summary>
      public int ContainsPoint(double x, double y, double z, int useDataBounds)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x__tmpin = x;
            double y__tmpin = y;
            double z__tmpin = z;
            int useDataBounds__tmpin = useDataBounds;
            // Marshal return value native > managed
            int retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkKdNode_ContainsPoint(tmp0, x__tmpin, y__tmpin, z__tmpin, useDataBounds__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Returns the native double unchanged after forwarding the point and the useDataBounds flag.
      /// </summary>
      public double GetDistance2ToBoundary(double x, double y, double z, int useDataBounds)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x__tmpin = x;
            double y__tmpin = y;
            double z__tmpin = z;
            int useDataBounds__tmpin = useDataBounds;
            // Marshal return value native > managed
            double retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkKdNode_GetDistance2ToBoundary(tmp0, x__tmpin, y__tmpin, z__tmpin, useDataBounds__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// Takes no useDataBounds argument, unlike GetDistance2ToBoundary; only the point is
      /// forwarded.
      /// </summary>
      public double GetDistance2ToInnerBoundary(double x, double y, double z)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            double x__tmpin = x;
            double y__tmpin = y;
            double z__tmpin = z;
            // Marshal return value native > managed
            double retVal__tmpout;
            // Wrappee method call
            retVal__tmpout = NativeMethods.vtkKdNode_GetDistance2ToInnerBoundary(tmp0, x__tmpin, y__tmpin, z__tmpin);
            return retVal__tmpout;
         }
      }
      /// <summary>
      /// depth is forwarded unchanged; any output is produced on the native side, and nothing is
      /// returned to managed code.
      /// </summary>
      public void PrintNode(int depth)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            int depth__tmpin = depth;
            // Wrappee method call
            NativeMethods.vtkKdNode_PrintNode(tmp0, depth__tmpin);
         }
      }
      /// <summary>
      /// Same forwarding as PrintNode through a separate native entry point.
      /// </summary>
      public void PrintVerboseNode(int depth)
      {
         unsafe {
            IntPtr tmp0;
            tmp0 = NativeMethods.vtkKdNode_SafeDownCast(m_instance);
            if (tmp0 == IntPtr.Zero)
              throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Marshal argument managed > native
            int depth__tmpin = depth;
            // Wrappee method call
            NativeMethods.vtkKdNode_PrintVerboseNode(tmp0, depth__tmpin);
         }
      }
      /// <summary>
      /// Passes false to the base constructor, then creates and stores the native node. If either
      /// step throws, the finally block calls base.Dispose(true) because success is still false,
      /// and the exception propagates.
      /// </summary>
      public vtkKdNode() : base(false)
      {
         bool success = false;
         try
         {
            IntPtr tmp5;
            // Wrappee method call
            tmp5 = NativeMethods.vtkKdNode_New();
            SetNativePointer(tmp5);
            success = true;
         }
         finally
         {
            if (!success)
              base.Dispose(true);
         }
      }
      public vtkKdNode([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
      {
      }
      /// <summary>
      /// Wraps an existing native pointer without creating one; NewInstance and SafeDownCast both
      /// use it with bConst false.
      /// </summary>
      public vtkKdNode(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
      {
      }
      /// <summary>
      /// Empty; it is still called inside try by Dispose(true), so code added here runs before base
      /// disposal, and base disposal runs even if it throws.
      /// </summary>
      private void Cleanup()
      {
      }
      /// <summary>
      /// The true branch runs Cleanup, then base.Dispose(true) from finally; the false branch skips
      /// Cleanup and calls only base.Dispose(false).
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool notused)
      {
         if (notused)
         {
            try
            {
               Cleanup();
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
