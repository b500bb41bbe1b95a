/*
 * Exposes a native k-d tree locator to managed code through thin pass-through methods. Each method
 * converts its object arguments to native pointers in parameter order, then converts this
 * instance's m_instance handle. The first conversion that yields null throws an
 * ApplicationException with a shared message, so the message does not say which argument failed.
 * Scalar arguments and results pass through unchanged. Returned native objects are wrapped in new
 * managed instances, with false as the second constructor argument. The only managed state is the
 * handle held by the base class.
 */
namespace vtk {
   using System;
   using System.Runtime.InteropServices;
   using vtk;
   
   
   public partial class vtkKdTree : vtkLocator {
      
      /// <summary>
      /// Casts the typed pointer back to vtkObjectBase for the base-class name query. The returned
      /// char pointer is copied into a managed string by PtrToStringAnsi, so a zero pointer comes
      /// back as null.
      /// </summary>
      public string GetClassName() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr nameHandle;
            sbyte* className;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            className = vtkObjectBase__GetClassName(((global::vtkObjectBase*)(native)));
            nameHandle = ((IntPtr)(className));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nameHandle);
         }
      }
      
      /// <summary>
      /// Asks the native tree for a new object of its own class and wraps the returned pointer
      /// without checking it for null.
      /// </summary>
      public vtkKdTree NewInstance() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr resultHandle;
            global::vtkKdTree* result;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree.vtkKdTree__NewInstance(native);
            resultHandle = ((IntPtr)(result));
            return new vtkKdTree(resultHandle, false);
         }
      }
      
      /// <summary>
      /// The handle must first convert to a vtkObject pointer or an ApplicationException is thrown.
      /// The later conversion to vtkKdTree is wrapped as it stands, with no null check. A null
      /// argument throws a NullReferenceException at GetNativePointer before any conversion.
      /// </summary>
      public static vtkKdTree SafeDownCast(vtkObject o) {
         unsafe {
            global::vtkObject* obj;
            IntPtr resultHandle;
            global::vtkKdTree* result;
            IntPtr handle = o.GetNativePointer();
            obj = vtkObject__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(handle.ToPointer())));
            if ((obj == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(obj)));
            resultHandle = ((IntPtr)(result));
            return new vtkKdTree(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Converts the cuts object before this instance, so a cuts wrapper whose handle does not
      /// convert throws even when the tree itself is valid. The native pointer is passed on, so the
      /// tree receives the same native object the cuts wrapper holds.
      /// </summary>
      public void SetCuts(vtkBSPCuts cuts) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkBSPCuts* cutsNative;
            IntPtr instance;
            IntPtr cutsHandle = cuts.GetNativePointer();
            cutsNative = vtkBSPCuts__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(cutsHandle.ToPointer())));
            if ((cutsNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__SetCuts(native, cutsNative);
         }
      }
      
      /// <summary>
      /// Each Omit...Partitioning method reaches its own argument-free native entry point. They
      /// differ only in which entry point they call, and none returns a value or checks the
      /// resulting state here.
      /// </summary>
      public void OmitXPartitioning() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__OmitXPartitioning(native);
         }
      }
      
      public void OmitYPartitioning() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__OmitYPartitioning(native);
         }
      }
      
      public void OmitZPartitioning() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__OmitZPartitioning(native);
         }
      }
      
      /// <summary>
      /// The paired-axis variants have their own entry points rather than calling two single-axis
      /// methods in turn.
      /// </summary>
      public void OmitXYPartitioning() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__OmitXYPartitioning(native);
         }
      }
      
      public void OmitYZPartitioning() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__OmitYZPartitioning(native);
         }
      }
      
      public void OmitZXPartitioning() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__OmitZXPartitioning(native);
         }
      }
      
      /// <summary>
      /// Has its own native entry point, separate from the six single-axis and paired-axis variants
      /// above.
      /// </summary>
      public void OmitNoPartitioning() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__OmitNoPartitioning(native);
         }
      }
      
      /// <summary>
      /// Returns the native count directly. It is meant for GetDataSet, which takes an index, and
      /// GetDataSetIndex, which maps a set back to its index.
      /// </summary>
      public int GetNumberOfDataSets() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetNumberOfDataSets(native);
         }
      }
      
      /// <summary>
      /// Passes n to native code without a range check here. The returned pointer is wrapped as it
      /// stands, so a zero pointer still produces a wrapper object rather than null.
      /// </summary>
      public vtkDataSet GetDataSet(int n) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr resultHandle;
            global::vtkDataSet* result;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree.vtkKdTree__GetDataSet(native, n);
            resultHandle = ((IntPtr)(result));
            return new vtkDataSet(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Converts the set's handle to a vtkDataSet pointer, and that native pointer, not the
      /// managed wrapper, is what the native lookup receives. Two different wrappers around the
      /// same native pointer therefore pass the same value.
      /// </summary>
      public int GetDataSetIndex(vtkDataSet set) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkDataSet* setNative;
            IntPtr instance;
            IntPtr setHandle = set.GetNativePointer();
            setNative = vtkDataSet__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(setHandle.ToPointer())));
            if ((setNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetDataSetIndex(native, setNative);
         }
      }
      
      /// <summary>
      /// Any output is produced on the native side; nothing comes back to the managed caller, so
      /// this method gives no way to capture it.
      /// </summary>
      public void PrintTree() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__PrintTree(native);
         }
      }
      
      /// <summary>
      /// Works the same way as PrintTree but through a separate native entry point; it takes no
      /// arguments and returns nothing.
      /// </summary>
      public void PrintVerboseTree() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__PrintVerboseTree(native);
         }
      }
      
      /// <summary>
      /// Passes the region id unchanged; there is no managed range check on it before the native
      /// call.
      /// </summary>
      public void PrintRegion(int id) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__PrintRegion(native, id);
         }
      }
      
      /// <summary>
      /// Builds the cell lists on the native side. This pair and DeleteCellLists take no arguments
      /// and keep no managed flag, so nothing here records whether the lists currently exist.
      /// </summary>
      public void CreateCellLists() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__CreateCellLists(native);
         }
      }
      
      /// <summary>
      /// Releases the lists on the native side; wrappers already returned by GetCellList still hold
      /// their earlier pointers.
      /// </summary>
      public void DeleteCellLists() {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__DeleteCellLists(native);
         }
      }
      
      /// <summary>
      /// Passes regionID unchanged and wraps the returned id list without a null check. The wrapper
      /// refers to the native list pointer rather than a managed copy of its contents.
      /// </summary>
      public vtkIdList GetCellList(int regionID) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr resultHandle;
            global::vtkIdList* result;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree.vtkKdTree__GetCellList(native, regionID);
            resultHandle = ((IntPtr)(result));
            return new vtkIdList(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Same shape as GetCellList but through the boundary entry point; the result is likewise
      /// wrapped without a null check.
      /// </summary>
      public vtkIdList GetBoundaryCellList(int regionID) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr resultHandle;
            global::vtkIdList* result;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree.vtkKdTree__GetBoundaryCellList(native, regionID);
            resultHandle = ((IntPtr)(result));
            return new vtkIdList(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Three overloads share the native name GetCellLists and differ in the second parameter:
      /// none, a vtkDataSet, or an int. This one converts regions, inRegionCells and
      /// onBoundaryCells in that order, then this instance, and returns the native int unchanged.
      /// The id lists go over as the native pointers their wrappers hold, so anything the native
      /// call writes to them can be read through those same wrappers.
      /// </summary>
      public int GetCellLists(vtkIntArray regions, vtkIdList inRegionCells, vtkIdList onBoundaryCells) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkIdList* boundaryNative;
            global::vtkIdList* inRegionNative;
            global::vtkIntArray* regionsNative;
            IntPtr instance;
            IntPtr boundaryHandle;
            IntPtr inRegionHandle;
            IntPtr regionsHandle = regions.GetNativePointer();
            regionsNative = vtkIntArray__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(regionsHandle.ToPointer())));
            if ((regionsNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            inRegionHandle = inRegionCells.GetNativePointer();
            inRegionNative = vtkIdList__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(inRegionHandle.ToPointer())));
            if ((inRegionNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            boundaryHandle = onBoundaryCells.GetNativePointer();
            boundaryNative = vtkIdList__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(boundaryHandle.ToPointer())));
            if ((boundaryNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetCellLists(native, regionsNative, inRegionNative, boundaryNative);
         }
      }
      
      /// <summary>
      /// Converts the data set second, between regions and the id lists, matching its parameter
      /// position. A null from any of the four conversions throws before the five-argument native
      /// call is made.
      /// </summary>
      public int GetCellLists(vtkIntArray regions, vtkDataSet set, vtkIdList inRegionCells, vtkIdList onBoundaryCells) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkIdList* boundaryNative;
            global::vtkIdList* inRegionNative;
            global::vtkDataSet* setNative;
            global::vtkIntArray* regionsNative;
            IntPtr instance;
            IntPtr boundaryHandle;
            IntPtr inRegionHandle;
            IntPtr setHandle;
            IntPtr regionsHandle = regions.GetNativePointer();
            regionsNative = vtkIntArray__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(regionsHandle.ToPointer())));
            if ((regionsNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            setHandle = set.GetNativePointer();
            setNative = vtkDataSet__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(setHandle.ToPointer())));
            if ((setNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            inRegionHandle = inRegionCells.GetNativePointer();
            inRegionNative = vtkIdList__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(inRegionHandle.ToPointer())));
            if ((inRegionNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            boundaryHandle = onBoundaryCells.GetNativePointer();
            boundaryNative = vtkIdList__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(boundaryHandle.ToPointer())));
            if ((boundaryNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetCellLists(native, regionsNative, setNative, inRegionNative, boundaryNative);
         }
      }
      
      /// <summary>
      /// Here the set is an int and passes through unconverted, so only the three object arguments
      /// and this instance are checked.
      /// </summary>
      public int GetCellLists(vtkIntArray regions, int set, vtkIdList inRegionCells, vtkIdList onBoundaryCells) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkIdList* boundaryNative;
            global::vtkIdList* inRegionNative;
            global::vtkIntArray* regionsNative;
            IntPtr instance;
            IntPtr boundaryHandle;
            IntPtr inRegionHandle;
            IntPtr regionsHandle = regions.GetNativePointer();
            regionsNative = vtkIntArray__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(regionsHandle.ToPointer())));
            if ((regionsNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            inRegionHandle = inRegionCells.GetNativePointer();
            inRegionNative = vtkIdList__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(inRegionHandle.ToPointer())));
            if ((inRegionNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            boundaryHandle = onBoundaryCells.GetNativePointer();
            boundaryNative = vtkIdList__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(boundaryHandle.ToPointer())));
            if ((boundaryNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetCellLists(native, regionsNative, set, inRegionNative, boundaryNative);
         }
      }
      
      /// <summary>
      /// Three overloads locate a cell's region: by cell id alone, by a data set index plus cell
      /// id, or by a vtkDataSet plus cell id. Each returns the native int unchanged.
      /// </summary>
      public int GetRegionContainingCell(int cellID) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetRegionContainingCell(native, cellID);
         }
      }
      
      public int GetRegionContainingCell(int set, int cellID) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetRegionContainingCell(native, set, cellID);
         }
      }
      
      /// <summary>
      /// Converts the data set before this instance, so a failed set conversion throws even if the
      /// tree itself is valid.
      /// </summary>
      public int GetRegionContainingCell(vtkDataSet set, int cellID) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkDataSet* setNative;
            IntPtr instance;
            IntPtr setHandle = set.GetNativePointer();
            setNative = vtkDataSet__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(setHandle.ToPointer())));
            if ((setNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetRegionContainingCell(native, setNative, cellID);
         }
      }
      
      /// <summary>
      /// Sends the point as three separate doubles and returns the native region number unchanged.
      /// </summary>
      public int GetRegionContainingPoint(double x, double y, double z) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__GetRegionContainingPoint(native, x, y, z);
         }
      }
      
      /// <summary>
      /// Two overloads accept either a vtkPoints or a vtkPointSet. Each converts through its own
      /// type's pointer conversion, and a null from that conversion throws before the tree is
      /// touched.
      /// </summary>
      public void BuildLocatorFromPoints(vtkPoints ptArray) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkPoints* pointsNative;
            IntPtr instance;
            IntPtr pointsHandle = ptArray.GetNativePointer();
            pointsNative = vtkPoints__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(pointsHandle.ToPointer())));
            if ((pointsNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__BuildLocatorFromPoints(native, pointsNative);
         }
      }
      
      public void BuildLocatorFromPoints(vtkPointSet pointset) {
         unsafe {
            global::vtkKdTree* native;
            global::vtkPointSet* pointSetNative;
            IntPtr instance;
            IntPtr pointSetHandle = pointset.GetNativePointer();
            pointSetNative = vtkPointSet__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(pointSetHandle.ToPointer())));
            if ((pointSetNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkKdTree.vtkKdTree__BuildLocatorFromPoints(native, pointSetNative);
         }
      }
      
      /// <summary>
      /// The float tolerance is passed unchanged. The returned id array is wrapped without a null
      /// check, so callers see a wrapper even if native code returns a zero pointer.
      /// </summary>
      public vtkIdTypeArray BuildMapForDuplicatePoints(float tolerance) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr resultHandle;
            global::vtkIdTypeArray* result;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree.vtkKdTree__BuildMapForDuplicatePoints(native, tolerance);
            resultHandle = ((IntPtr)(result));
            return new vtkIdTypeArray(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Returns the native int result unchanged; no conversion or interpretation is applied here.
      /// </summary>
      public int FindPoint(double x, double y, double z) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkKdTree.vtkKdTree__FindPoint(native, x, y, z);
         }
      }
      
      /// <summary>
      /// Passes regionId unchanged and wraps the returned id array without checking it for null.
      /// </summary>
      public vtkIdTypeArray GetPointsInRegion(int regionId) {
         unsafe {
            global::vtkKdTree* native;
            IntPtr resultHandle;
            global::vtkIdTypeArray* result;
            IntPtr instance = this.m_instance;
            native = vtkKdTree__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree.vtkKdTree__GetPointsInRegion(native, regionId);
            resultHandle = ((IntPtr)(result));
            return new vtkIdTypeArray(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Static, so no tree instance is converted. Only the node argument is checked, and the node
      /// pointer that native code returns is wrapped in a new vtkKdNode.
      /// </summary>
      public static vtkKdNode CopyTree(vtkKdNode kd) {
         unsafe {
            global::vtkKdNode* nodeNative;
            IntPtr resultHandle;
            global::vtkKdNode* result;
            IntPtr nodeHandle = kd.GetNativePointer();
            nodeNative = vtkKdNode__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(nodeHandle.ToPointer())));
            if ((nodeNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkKdTree.vtkKdTree__CopyTree(nodeNative);
            resultHandle = ((IntPtr)(result));
            return new vtkKdNode(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Passes false to the base constructor, then creates the native tree and stores its handle.
      /// The created flag becomes true only after SetNativePointer succeeds. Otherwise the finally
      /// block disposes the base before the exception leaves the constructor.
      /// </summary>
      public unsafe vtkKdTree() : 
            base(false) {
         bool created = false;
         try {
            IntPtr handle = ((IntPtr)(vtkKdTree.vtkKdTree__DefaultConstructor()));
            this.SetNativePointer(handle);
            created = true;
         }
         finally {
            if ((created == false)) {
               base.Dispose(true);
            }
         }
      }
      
      /// <summary>
      /// Only forwards the flag to the base constructor; unlike the parameterless constructor, it
      /// creates no native object.
      /// </summary>
      public vtkKdTree([MarshalAs(UnmanagedType.U1)] bool donothing) : 
            base(donothing) {
      }
      
      /// <summary>
      /// Wraps an existing native pointer; every method above that returns a vtkKdTree builds its
      /// result through this constructor.
      /// </summary>
      public vtkKdTree(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
            base(native, bConst) {
      }
      
      private void MarshalPointersToNative() {
      }
      
      /// <summary>
      /// Passes the disposing flag unchanged to the base class; both branches reach base.Dispose
      /// with the same value.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
         if ((disposing == true)) {
            base.Dispose(true);
         }
         else {
            base.Dispose(false);
         }
      }
   }
}
