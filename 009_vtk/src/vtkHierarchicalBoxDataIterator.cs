/*
 * Exposes a native hierarchical box data iterator to managed code and adds two position readers,
 * GetCurrentLevel and GetCurrentIndex, to what vtkCompositeDataIterator offers. As in the sibling
 * wrappers, each instance method converts m_instance to the native iterator type. It throws
 * ApplicationException on a zero result and otherwise forwards to Module1, returning either a
 * native value directly or a new managed wrapper around a returned pointer. The class holds no
 * state of its own beyond what the base keeps.
 */
namespace vtk
{
   using System;

   public class vtkHierarchicalBoxDataIterator : vtkCompositeDataIterator
   {
      public unsafe string GetClassName()
      {
         global::vtkHierarchicalBoxDataIterator* arg0;
         System.IntPtr halResult;
         sbyte* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataIterator_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         // The ANSI class name is copied into a managed string; a zero pointer would give null.
         return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(halResult);
      }
      public unsafe vtkHierarchicalBoxDataIterator NewInstance()
      {
         global::vtkHierarchicalBoxDataIterator* arg0;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataIterator* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataIterator_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHierarchicalBoxDataIterator_NewInstance(arg0);
         halResult = new IntPtr(arg1);
         // The new wrapper gets bConst false, like the one SafeDownCast returns.
         return new vtkHierarchicalBoxDataIterator(halResult, false);
      }
      public static unsafe vtkHierarchicalBoxDataIterator SafeDownCast(vtkObject o)
      {
         global::vtkObject* arg0;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataIterator* arg1;
         // A null o fails here with NullReferenceException rather than ApplicationException,
         // because GetNativePointer is called on it directly.
         System.IntPtr native = ((vtkObjectBase)o).GetNativePointer();
         arg0 = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // Only the vtkObject cast above is checked. If o is a vtkObject but not this iterator
         // type, the pointer returned here is wrapped unchecked.
         arg1 = global::Module1.vtkHierarchicalBoxDataIterator_SafeDownCast((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         return new vtkHierarchicalBoxDataIterator(halResult, false);
      }
      /// <summary>
      /// Returns the native uint unchanged. The only guard is the downcast check, which throws
      /// ApplicationException when the conversion of m_instance gives zero.
      /// </summary>
      public unsafe uint GetCurrentLevel()
      {
         global::vtkHierarchicalBoxDataIterator* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataIterator_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataIterator_GetCurrentLevel(arg0);
      }
      /// <summary>
      /// Same guard as GetCurrentLevel. The index comes back as the native uint, with no conversion
      /// or range check on the managed side.
      /// </summary>
      public unsafe uint GetCurrentIndex()
      {
         global::vtkHierarchicalBoxDataIterator* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataIterator_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataIterator_GetCurrentIndex(arg0);
      }
      public unsafe vtkHierarchicalBoxDataIterator() : base(false)
      {
         bool flag = false;
         try
         {
            global::vtkHierarchicalBoxDataIterator* arg0;
            IntPtr halResult;
            arg0 = global::Module1.vtkHierarchicalBoxDataIterator_New();
            halResult = new IntPtr(arg0);
            base.SetNativePointer(halResult);
            flag = true;
         }
         finally
         {
            // Reached only when New or SetNativePointer threw. The half-built wrapper is disposed
            // through the base before the exception propagates.
            if (!flag)
               base.Dispose(true);
         }

      }

      public vtkHierarchicalBoxDataIterator(bool donothing) : base(donothing)
      {
      }

      public vtkHierarchicalBoxDataIterator(IntPtr native, bool bConst) : base(native, bConst)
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
               // This finally keeps base.Dispose(true) running even if MarkAsDeleted throws.
               base.Dispose(true);
            }
            return ;
         }
         base.Dispose(false);
      }

   }
}
