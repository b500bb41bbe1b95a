/*
 * Wraps a native hierarchical box data set, a composite data set whose blocks are counted per
 * level and can carry metadata per level and per block, together with a refinement ratio per
 * level. Every instance method downcasts m_instance to the native type, throws
 * ApplicationException on a zero result, and then forwards its uint level and index arguments
 * unchanged to Module1. Methods that return native objects wrap the pointer in a new managed
 * object without testing it for zero. The three static key accessors need no instance and skip the
 * downcast entirely.
 */
namespace vtk
{
   using System;

   public class vtkHierarchicalBoxDataSet : vtkCompositeDataSet
   {
      public unsafe string GetClassName()
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr halResult;
         sbyte* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         // PtrToStringAnsi copies the native name, so the returned string stays valid on its own.
         return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(halResult);
      }
      public unsafe vtkHierarchicalBoxDataSet NewInstance()
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataSet* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHierarchicalBoxDataSet_NewInstance(arg0);
         halResult = new IntPtr(arg1);
         // Whatever pointer NewInstance returns is wrapped with bConst false and no zero check.
         return new vtkHierarchicalBoxDataSet(halResult, false);
      }
      public static unsafe vtkHierarchicalBoxDataSet SafeDownCast(vtkObject o)
      {
         global::vtkObject* arg0;
         System.IntPtr halResult;
         global::vtkHierarchicalBoxDataSet* arg1;
         System.IntPtr native = ((vtkObjectBase)o).GetNativePointer();
         arg0 = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // As in the other SafeDownCast wrappers, only the vtkObject cast is tested. The result of
         // this typed cast is wrapped as returned.
         arg1 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)arg0);
         halResult = new IntPtr(arg1);
         return new vtkHierarchicalBoxDataSet(halResult, false);
      }
      /// <summary>
      /// numLevels is a uint, so a negative count cannot be passed. No other bound is checked
      /// before the native call.
      /// </summary>
      public unsafe void SetNumberOfLevels(uint numLevels)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         global::Module1.vtkHierarchicalBoxDataSet_SetNumberOfLevels(arg0, numLevels);
      }
      public unsafe uint GetNumberOfLevels()
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataSet_GetNumberOfLevels(arg0);
      }
      /// <summary>
      /// Both level and numdatasets pass through unchecked. A level at or past GetNumberOfLevels is
      /// not rejected on the managed side.
      /// </summary>
      public unsafe void SetNumberOfDataSets(uint level, uint numdatasets)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         global::Module1.vtkHierarchicalBoxDataSet_SetNumberOfDataSets(arg0, level, numdatasets);
      }
      /// <summary>
      /// level is forwarded as given, and the native uint count is returned unchanged.
      /// </summary>
      public unsafe uint GetNumberOfDataSets(uint level)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataSet_GetNumberOfDataSets(arg0, level);
      }
      /// <summary>
      /// The returned pointer is wrapped with no zero check, so a zero native pointer still
      /// produces a non-null vtkInformation object. Each call also creates a new wrapper, even for
      /// the same level.
      /// </summary>
      public unsafe vtkInformation GetLevelMetaData(uint level)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr halResult;
         global::vtkInformation* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHierarchicalBoxDataSet_GetLevelMetaData(arg0, level);
         halResult = new IntPtr(arg1);
         return new vtkInformation(halResult, false);
      }
      /// <summary>
      /// The native int is passed through as is, so callers compare it with zero instead of reading
      /// a bool.
      /// </summary>
      public unsafe int HasLevelMetaData(uint level)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataSet_HasLevelMetaData(arg0, level);
      }
      /// <summary>
      /// level and index together select one block. As in GetLevelMetaData, the returned pointer is
      /// wrapped without a zero check.
      /// </summary>
      public unsafe vtkInformation GetMetaData(uint level, uint index)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr halResult;
         global::vtkInformation* arg1;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         arg1 = global::Module1.vtkHierarchicalBoxDataSet_GetMetaData(arg0, level, index);
         halResult = new IntPtr(arg1);
         return new vtkInformation(halResult, false);
      }
      /// <summary>
      /// Returns the native int flag for the block at level and index, passed through as is.
      /// </summary>
      public unsafe int HasMetaData(uint level, uint index)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataSet_HasMetaData(arg0, level, index);
      }
      /// <summary>
      /// refRatio is a signed int while level is a uint. Neither is validated before the native
      /// call.
      /// </summary>
      public unsafe void SetRefinementRatio(uint level, int refRatio)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         global::Module1.vtkHierarchicalBoxDataSet_SetRefinementRatio(arg0, level, refRatio);
      }
      /// <summary>
      /// The iterator is converted first, so a wrong-typed iter throws ApplicationException before
      /// this object is checked, and a null iter throws NullReferenceException at GetNativePointer.
      /// Overload resolution sends a null literal here, while an integer constant such as 2
      /// converts to uint and selects the level overload below.
      /// </summary>
      public unsafe int GetRefinementRatio(vtkCompositeDataIterator iter)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         global::vtkCompositeDataIterator* arg1;
         System.IntPtr native = ((vtkObjectBase)iter).GetNativePointer();
         arg1 = global::Module1.vtkCompositeDataIterator_SafeDownCast((global::vtkObjectBase*)native.ToPointer());
         if ((nint)arg1 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         // This object is downcast only after iter passes. The second exception carries the same
         // message as the first, so the message alone does not tell which cast failed.
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val2 = new ApplicationException("Could not downcast pointer to native class.");
            throw val2;
         }
         return global::Module1.vtkHierarchicalBoxDataSet_GetRefinementRatio(arg0, arg1);
      }
      /// <summary>
      /// Takes the level directly instead of an iterator; the int ratio comes back unchanged from
      /// native code.
      /// </summary>
      public unsafe int GetRefinementRatio(uint level)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataSet_GetRefinementRatio(arg0, level);
      }
      /// <summary>
      /// Only the downcast pointer crosses the boundary; nothing is passed in or returned.
      /// </summary>
      public unsafe void GenerateVisibilityArrays()
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         global::Module1.vtkHierarchicalBoxDataSet_GenerateVisibilityArrays(arg0);
      }
      /// <summary>
      /// Static accessor. No instance is needed, so there is no downcast or zero check, and each
      /// call wraps the returned key pointer in a new managed object, so two calls give two
      /// distinct references.
      /// </summary>
      public static unsafe vtkInformationIntegerVectorKey BOX()
      {
         global::vtkInformationIntegerVectorKey* arg0;
         IntPtr halResult;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_BOX();
         halResult = new IntPtr(arg0);
         return new vtkInformationIntegerVectorKey(halResult, false);
      }
      /// <summary>
      /// Same pattern as BOX, but the key is wrapped as a vtkInformationIntegerKey.
      /// </summary>
      public static unsafe vtkInformationIntegerKey REFINEMENT_RATIO()
      {
         global::vtkInformationIntegerKey* arg0;
         IntPtr halResult;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_REFINEMENT_RATIO();
         halResult = new IntPtr(arg0);
         return new vtkInformationIntegerKey(halResult, false);
      }
      /// <summary>
      /// Same pattern again, returning a new vtkInformationIdTypeKey wrapper on every call.
      /// </summary>
      public static unsafe vtkInformationIdTypeKey NUMBER_OF_BLANKED_POINTS()
      {
         global::vtkInformationIdTypeKey* arg0;
         IntPtr halResult;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_NUMBER_OF_BLANKED_POINTS();
         halResult = new IntPtr(arg0);
         return new vtkInformationIdTypeKey(halResult, false);
      }
      /// <summary>
      /// The pair is turned into one uint by the native call. No arithmetic happens in this method,
      /// and neither argument is range-checked first.
      /// </summary>
      public unsafe uint GetFlatIndex(uint level, uint index)
      {
         global::vtkHierarchicalBoxDataSet* arg0;
         System.IntPtr instance = m_instance;
         arg0 = global::Module1.vtkHierarchicalBoxDataSet_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
         if ((nint)arg0 == 0)
         {
            ApplicationException val = new ApplicationException("Could not downcast pointer to native class.");
            throw val;
         }
         return global::Module1.vtkHierarchicalBoxDataSet_GetFlatIndex(arg0, level, index);
      }
      public unsafe vtkHierarchicalBoxDataSet() : base(false)
      {
         bool flag = false;
         try
         {
            global::vtkHierarchicalBoxDataSet* arg0;
            IntPtr halResult;
            arg0 = global::Module1.vtkHierarchicalBoxDataSet_New();
            halResult = new IntPtr(arg0);
            base.SetNativePointer(halResult);
            flag = true;
         }
         finally
         {
            // Runs only if New or SetNativePointer threw, disposing the partial wrapper before the
            // exception leaves.
            if (!flag)
               base.Dispose(true);
         }

      }

      public vtkHierarchicalBoxDataSet(bool donothing) : base(donothing)
      {
      }

      public vtkHierarchicalBoxDataSet(IntPtr native, bool bConst) : base(native, bConst)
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
               // The finally block makes base.Dispose(true) run even if MarkAsDeleted throws; the
               // finalizer path below goes straight to base.Dispose(false).
               base.Dispose(true);
            }
            return ;
         }
         base.Dispose(false);
      }
   }
}
