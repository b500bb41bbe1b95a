/*
 * Wraps a native uniform grid as a subclass of vtkImageData. It declares only the class-name,
 * instance-creation and downcast methods plus constructors and Dispose, so every other grid
 * operation comes from the inherited wrappers. Each instance call converts m_instance to the
 * native uniform grid type and throws ApplicationException when that conversion gives zero.
 * Returned native pointers are wrapped in new managed objects with bConst false.
 */
namespace vtk
{
   using System;

   public class vtkUniformGrid : vtkImageData
   {
      public unsafe string GetClassName()
      {
         global::vtkUniformGrid* arg0;
         System.IntPtr halResult;
         sbyte* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkUniformGrid_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         // PtrToStringAnsi copies the name into a managed string and returns null for a zero
         // pointer.
         return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(halResult);
      }
      public unsafe vtkUniformGrid NewInstance()
      {
         global::vtkUniformGrid* arg0;
         System.IntPtr halResult;
         global::vtkUniformGrid* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkUniformGrid_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkUniformGrid_NewInstance(arg0);
         halResult = new IntPtr(arg1);
         // A new wrapper is built around the returned pointer without checking it for zero.
         return new vtkUniformGrid(halResult, false);
      }
      public static unsafe vtkUniformGrid SafeDownCast(vtkObject o)
      {
         global::vtkObject* arg0;
         System.IntPtr halResult;
         global::vtkUniformGrid* arg1;
         // A null o throws NullReferenceException here, before any native call is made.
         System.IntPtr native = ((vtkObjectBase)o).GetNativePointer();
         arg0 = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // Only the vtkObject cast above is tested. An object that is not a uniform grid still
         // reaches the constructor with whatever this cast returned.
         arg1 = global::Module1.vtkUniformGrid_SafeDownCast((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         return new vtkUniformGrid(halResult, false);
      }
      public unsafe vtkUniformGrid() : base(false)
      {
         bool flag = false;
         try
         {
            global::vtkUniformGrid* arg0;
            IntPtr halResult;
            arg0 = global::Module1.vtkUniformGrid_New();
            halResult = new IntPtr(arg0);
            base.SetNativePointer(halResult);
            flag = true;
         }
         finally
         {
            // Disposes the partial wrapper when New or SetNativePointer threw, before the
            // exception leaves the constructor.
            if (!flag)
               base.Dispose(true);
         }

      }

      public vtkUniformGrid(bool donothing) : base(donothing)
      {
      }

      public vtkUniformGrid(IntPtr native, bool bConst) : base(native, bConst)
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
               // The finally keeps base.Dispose(true) running even if MarkAsDeleted throws; the
               // non-disposing path calls base.Dispose(false) without it.
               base.Dispose(true);
            }
            return ;
         }
         base.Dispose(false);
      }
   }
}
