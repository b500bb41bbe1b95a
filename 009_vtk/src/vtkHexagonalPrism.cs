/*
 * Wraps a native hexagonal prism cell in a managed vtkCell3D subclass. Each instance method first
 * converts the inherited m_instance to a typed native pointer through the native SafeDownCast. If
 * that gives zero, it throws ApplicationException; otherwise it calls the matching Module1
 * function and wraps any returned pointer in a new managed object. The parameterless constructor
 * allocates the native object itself, the other two hand their arguments to the base, and Dispose
 * passes cleanup to the base class.
 */
namespace vtk
{
   using System;

   public class vtkHexagonalPrism : vtkCell3D
   {
      public unsafe string GetClassName()
      {
         global::vtkHexagonalPrism* arg0;
         System.IntPtr halResult;
         sbyte* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHexagonalPrism_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         // PtrToStringAnsi copies the native ANSI characters into a new managed string, so the
         // result no longer depends on the native buffer. A zero pointer here gives null rather
         // than an exception.
         return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(halResult);
      }
      public unsafe vtkHexagonalPrism NewInstance()
      {
         global::vtkHexagonalPrism* arg0;
         System.IntPtr halResult;
         global::vtkHexagonalPrism* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHexagonalPrism_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHexagonalPrism_NewInstance(arg0);
         halResult = new IntPtr(arg1);
         // The new native object is wrapped with bConst set to false, the same value SafeDownCast
         // below uses.
         return new vtkHexagonalPrism(halResult, false);
      }
      public static unsafe vtkHexagonalPrism SafeDownCast(vtkObject o)
      {
         global::vtkObject* arg0;
         System.IntPtr halResult;
         global::vtkHexagonalPrism* arg1;
         System.IntPtr native = ((vtkObjectBase)o).GetNativePointer();
         arg0 = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // Only the first cast is checked. The result of this second cast goes to the constructor
         // as returned, so an object that is a vtkObject but not this class still yields a wrapper
         // around whatever pointer came back.
         arg1 = global::Module1.vtkHexagonalPrism_SafeDownCast((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         return new vtkHexagonalPrism(halResult, false);
      }
      public unsafe vtkHexagonalPrism() : base(false)
      {
         bool flag = false;
         try
         {
            global::vtkHexagonalPrism* arg0;
            IntPtr halResult;
            arg0 = global::Module1.vtkHexagonalPrism_New();
            halResult = new IntPtr(arg0);
            base.SetNativePointer(halResult);
            flag = true;
         }
         finally
         {
            // flag turns true only after SetNativePointer returns. If New or SetNativePointer
            // throws, the base is disposed here before the exception leaves the constructor.
            if (!flag)
               base.Dispose(true);
         }

      }

      public vtkHexagonalPrism(bool donothing) : base(donothing)
      {
      }

      public vtkHexagonalPrism(IntPtr native, bool bConst) : base(native, bConst)
      {
      }

      private void MarkAsDeleted()
      {
      }

      protected override void Dispose(bool gcDisposing)
      {
         if (gcDisposing)
         {
            try
            {
               MarkAsDeleted();
            }
            finally
            {
               // The finally block makes base.Dispose(true) run even if MarkAsDeleted throws.
               base.Dispose(true);
            }
            return ;
         }
         base.Dispose(false);
      }

   }
}
