/*
 * Wraps a native algorithm whose output is a hierarchical box data set, adding typed GetOutput
 * accessors and SetInput overloads on top of vtkAlgorithm. Each method downcasts m_instance to the
 * native algorithm type and throws ApplicationException on failure. SetInput also downcasts its
 * vtkDataObject argument, and does so before the instance check. Outputs come back as new
 * vtkHierarchicalBoxDataSet wrappers around whatever pointer the native call returned, so repeated
 * calls give distinct managed objects.
 */
namespace vtk
{
   using System;

   public class vtkHierarchicalBoxDataSetAlgorithm : vtkAlgorithm
   {
      public unsafe string GetClassName()
      {
         global::vtkHierarchicalBoxDataSetAlgorithm* arg0;
         System.IntPtr halResult;
         sbyte* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         // The class name is copied from native ANSI text; a zero pointer would give null.
         return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(halResult);
      }
      public unsafe vtkHierarchicalBoxDataSetAlgorithm NewInstance()
      {
         global::vtkHierarchicalBoxDataSetAlgorithm* arg0;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataSetAlgorithm* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_NewInstance(arg0);
         halResult = new IntPtr(arg1);
         // The returned pointer is wrapped with bConst false and no zero check.
         return new vtkHierarchicalBoxDataSetAlgorithm(halResult, false);
      }
      public static unsafe vtkHierarchicalBoxDataSetAlgorithm SafeDownCast(vtkObject o)
      {
         global::vtkObject* arg0;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataSetAlgorithm* arg1;
         System.IntPtr native = ((vtkObjectBase)o).GetNativePointer();
         arg0 = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // If o is a vtkObject but not this algorithm type, the unchecked result of this cast is
         // still wrapped and returned.
         arg1 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SafeDownCast((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         return new vtkHierarchicalBoxDataSetAlgorithm(halResult, false);
      }
      /// <summary>
      /// Here arg0 is the int handed to the native GetOutput, not a pointer. The local arg1 holds
      /// this object's native pointer and arg2 the result, so the usual naming is shifted by one.
      /// </summary>
      public unsafe vtkHierarchicalBoxDataSet GetOutput(int arg0)
      {
         global::vtkHierarchicalBoxDataSetAlgorithm* arg1;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataSet* arg2;
         System.IntPtr instance = m_instance;
         arg1 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg1 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg2 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_GetOutput(arg1, arg0);
         halResult = new IntPtr(arg2);
         // A zero result is wrapped as is, giving a non-null managed object around a zero pointer.
         return new vtkHierarchicalBoxDataSet(halResult, false);
      }
      /// <summary>
      /// The parameterless form calls a separate native entry point rather than passing a default
      /// number to the int overload.
      /// </summary>
      public unsafe vtkHierarchicalBoxDataSet GetOutput()
      {
         global::vtkHierarchicalBoxDataSetAlgorithm* arg0;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataSet* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_GetOutput(arg0);
         halResult = new IntPtr(arg1);
         return new vtkHierarchicalBoxDataSet(halResult, false);
      }
      /// <summary>
      /// The data object is converted before this algorithm is, so a wrong-typed arg1 throws first.
      /// A null arg1 throws NullReferenceException at GetNativePointer before any downcast.
      /// </summary>
      public unsafe void SetInput(int arg0, vtkDataObject arg1)
      {
         global::vtkHierarchicalBoxDataSetAlgorithm* arg2;
         global::vtkDataObject* arg3;
         System.IntPtr native = ((vtkObjectBase)arg1).GetNativePointer();
         arg3 = global::Module1.vtkDataObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg3 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // m_instance is downcast only after arg1 has passed. A failure here throws its own
         // exception with the same message.
         System.IntPtr instance = m_instance;
         arg2 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg2 == 0)
         {
            ApplicationException val2 = new ApplicationException("Could not downcast pointer to native class.");
            throw val2;
         }
         // The int arg0 goes through unchanged, placed between the algorithm pointer and the data
         // object pointer.
         global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SetInput(arg2, arg0, arg3);
      }
      /// <summary>
      /// Single-argument form. It calls the native SetInput with only the two pointers, so no int
      /// is chosen on the managed side.
      /// </summary>
      public unsafe void SetInput(vtkDataObject arg0)
      {
         global::vtkHierarchicalBoxDataSetAlgorithm* arg1;
         global::vtkDataObject* arg2;
         System.IntPtr native = ((vtkObjectBase)arg0).GetNativePointer();
         arg2 = global::Module1.vtkDataObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg2 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         System.IntPtr instance = m_instance;
         arg1 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg1 == 0)
         {
            ApplicationException val2 = new ApplicationException("Could not downcast pointer to native class.");
            throw val2;
         }
         global::Module1.vtkHierarchicalBoxDataSetAlgorithm_SetInput(arg1, arg2);
      }
      public unsafe vtkHierarchicalBoxDataSetAlgorithm() : base(false)
      {
         bool flag = false;
         try
         {
            global::vtkHierarchicalBoxDataSetAlgorithm* arg0;
            IntPtr halResult;
            arg0 = global::Module1.vtkHierarchicalBoxDataSetAlgorithm_New();
            halResult = new IntPtr(arg0);
            base.SetNativePointer(halResult);
            flag = true;
         }
         finally
         {
            // Reached only when New or SetNativePointer threw. The partly built wrapper is
            // disposed through the base before the exception propagates.
            if (!flag)
               base.Dispose(true);
         }

      }

      public vtkHierarchicalBoxDataSetAlgorithm(bool donothing) : base(donothing)
      {
      }

      public vtkHierarchicalBoxDataSetAlgorithm(IntPtr native, bool bConst) : base(native, bConst)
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
               // base.Dispose(true) still runs if MarkAsDeleted throws.
               base.Dispose(true);
            }
            return ;
         }
         base.Dispose(false);
      }

   }
}
