/*
 * Gives managed code a handle on a native hexahedron cell, following the same pattern as the other
 * cell wrappers. Each call downcasts the stored m_instance to the native hexahedron type and
 * throws ApplicationException if the cast returns zero; otherwise it calls the matching Module1
 * entry point. Returned native pointers are wrapped in new managed objects, and the parameterless
 * constructor allocates the native object itself.
 */
namespace vtk
{
   using System;

   public class vtkHexahedron : vtkCell3D
   {
      public unsafe string GetClassName()
      {
         global::vtkHexahedron* arg0;
         System.IntPtr halResult;
         sbyte* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHexahedron_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         // If the native class name pointer were zero, PtrToStringAnsi would return null instead
         // of throwing.
         return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(halResult);
      }
      public unsafe vtkHexahedron NewInstance()
      {
         global::vtkHexahedron* arg0;
         System.IntPtr halResult;
         global::vtkHexahedron* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHexahedron_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHexahedron_NewInstance(arg0);
         halResult = new IntPtr(arg1);
         // Each call creates a separate managed wrapper around the newly returned native pointer,
         // with bConst false.
         return new vtkHexahedron(halResult, false);
      }
      /// <summary>
      /// A null o throws NullReferenceException at the GetNativePointer call, before any native
      /// code runs. A non-null object that fails the vtkObject cast throws ApplicationException.
      /// </summary>
      public static unsafe vtkHexahedron SafeDownCast(vtkObject o)
      {
         global::vtkObject* arg0;
         System.IntPtr halResult;
         global::vtkHexahedron* arg1;
         System.IntPtr native = ((vtkObjectBase)o).GetNativePointer();
         arg0 = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // This second cast is not tested for zero before being wrapped.
         arg1 = global::Module1.vtkHexahedron_SafeDownCast((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         return new vtkHexahedron(halResult, false);
      }
      public unsafe vtkHexahedron() : base(false)
      {
         bool flag = false;
         try
         {
            global::vtkHexahedron* arg0;
            IntPtr halResult;
            arg0 = global::Module1.vtkHexahedron_New();
            halResult = new IntPtr(arg0);
            base.SetNativePointer(halResult);
            flag = true;
         }
         finally
         {
            // Disposing here releases a partly built wrapper whose native allocation or pointer
            // assignment threw, before the exception propagates.
            if (!flag)
               base.Dispose(true);
         }

      }

      public vtkHexahedron(bool donothing) : base(donothing)
      {
      }

      public vtkHexahedron(IntPtr native, bool bConst) : base(native, bConst)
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
               // base.Dispose(true) runs even if MarkAsDeleted throws. The non-disposing path
               // below skips MarkAsDeleted and calls base.Dispose(false).
               base.Dispose(true);
            }
            return ;
         }
         base.Dispose(false);
      }

   }
}
