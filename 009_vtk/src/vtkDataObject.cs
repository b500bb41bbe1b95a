/*
 * Exposes a native data object to managed code through a thin wrapper: each method passes the
 * native pointer held in m_instance, plus its arguments, to a matching native entry point and
 * converts the result. Native strings are copied into managed strings, native object pointers are
 * wrapped in fresh managed wrapper objects, and integer results are returned unchanged. A large
 * group of static methods hands out wrappers for information keys. The constructors and the
 * Dispose override tie the managed object's lifetime to the native pointer, either one stored by
 * SetNativePointer or one passed in by the caller.
 */
namespace vtk {

  using System;
  using System.Runtime.InteropServices;

  public partial class vtkDataObject : vtkObject {
    /// <summary>
    /// Copies the native ANSI class name into a new managed string; Marshal.PtrToStringAnsi returns
    /// null if the native call yields a zero pointer.
    /// </summary>
    public new string GetClassName() {
      IntPtr cppResult =
        vtkDataObject_GetClassName_14(m_instance);

      return Marshal.PtrToStringAnsi(cppResult);
    }

    /// <summary>
    /// Wraps the returned pointer in a new vtkDataObject on every call, passing false as the second
    /// constructor argument, so repeated calls give distinct managed wrappers.
    /// </summary>
    public new vtkDataObject NewInstance() {
      IntPtr cppResult =
        vtkDataObject_NewInstance_15(m_instance);

      return new vtkDataObject(cppResult, false);
    }

    /// <summary>
    /// No check is made here on the native result, so whatever pointer the native cast returns,
    /// including zero, ends up inside a new vtkDataObject wrapper.
    /// </summary>
    public static new vtkDataObject SafeDownCast(vtkObject o) {
      IntPtr cppResult =
        vtkDataObject_SafeDownCast_16(o.GetNativePointer());

      return new vtkDataObject(cppResult, false);
    }

    /// <summary>
    /// Only the native pointer of s crosses the boundary; the managed wrapper s is not kept by this
    /// object.
    /// </summary>
    public void SetSource(vtkSource s) {
      vtkDataObject_SetSource_17(m_instance,
                                 s.GetNativePointer());
    }

    public void ReleaseData() {
      vtkDataObject_ReleaseData_18(m_instance);
    }

    public int ShouldIReleaseData() {
      int cppResult =
        vtkDataObject_ShouldIReleaseData_19(m_instance);

      return cppResult;
    }

    /// <summary>
    /// The flag is passed as a plain int with no range check on the managed side, and
    /// GetReleaseDataFlag returns the native result unchanged.
    /// </summary>
    public void SetReleaseDataFlag(int arg0) {
      vtkDataObject_SetReleaseDataFlag_20(m_instance,
                                          arg0);
    }

    public int GetReleaseDataFlag() {
      int cppResult =
        vtkDataObject_GetReleaseDataFlag_21(m_instance);

      return cppResult;
    }

    /// <summary>
    /// Static, so no instance pointer is sent, unlike GlobalReleaseDataFlagOn and
    /// GlobalReleaseDataFlagOff below, which pass m_instance to their entry points.
    /// </summary>
    public static void SetGlobalReleaseDataFlag(int val) {
      vtkDataObject_SetGlobalReleaseDataFlag_22(val);
    }

    public void GlobalReleaseDataFlagOn() {
      vtkDataObject_GlobalReleaseDataFlagOn_23(m_instance);
    }

    public void GlobalReleaseDataFlagOff() {
      vtkDataObject_GlobalReleaseDataFlagOff_24(m_instance);
    }

    public static int GetGlobalReleaseDataFlag() {
      int cppResult =
        vtkDataObject_GetGlobalReleaseDataFlag_25();

      return cppResult;
    }

    /// <summary>
    /// Both values go straight to native code without validation here, so for example piece 3 with
    /// numPieces 2 reaches the native call as given.
    /// </summary>
    public void SetUpdateExtent(int piece,
                                int numPieces) {
      vtkDataObject_SetUpdateExtent_26(m_instance,
                                       piece, 
                                       numPieces);
    }

    /// <summary>
    /// The uint results of GetUpdateTime and GetPipelineMTime are returned as the native side
    /// produced them.
    /// </summary>
    public uint GetUpdateTime() {
      uint cppResult =
        vtkDataObject_GetUpdateTime_27(m_instance);

      return cppResult;
    }

    public void SetUpdateExtentToWholeExtent() {
      vtkDataObject_SetUpdateExtentToWholeExtent_28(m_instance);
    }

    public uint GetPipelineMTime() {
      uint cppResult =
        vtkDataObject_GetPipelineMTime_29(m_instance);

      return cppResult;
    }

    public void CopyInformation(vtkDataObject data) {
      vtkDataObject_CopyInformation_30(m_instance,
                                       data.GetNativePointer());
    }

    public void SetUpdatePiece(int piece) {
      vtkDataObject_SetUpdatePiece_31(m_instance,
                                      piece);
    }

    public void SetUpdateNumberOfPieces(int num) {
      vtkDataObject_SetUpdateNumberOfPieces_32(m_instance,
                                               num);
    }

    public void SetUpdateGhostLevel(int level) {
      vtkDataObject_SetUpdateGhostLevel_33(m_instance,
                                           level);
    }

    /// <summary>
    /// Static and unsafe because the name is handed over as a raw pointer to an unmanaged ANSI copy
    /// rather than as a managed string.
    /// </summary>
    public static unsafe void SetActiveAttributeInfo(vtkInformation info,
                                                     int fieldAssociation,
                                                     int attributeType,
                                                     string name,
                                                     int arrayType,
                                                     int numComponents,
                                                     int numTuples) {
      // StringToHGlobalAnsi allocates an unmanaged, null-terminated ANSI copy of name; a null name
      // yields IntPtr.Zero, which is then passed on as a null pointer.
      IntPtr native_name =
        Marshal.StringToHGlobalAnsi(name);

      vtkDataObject_SetActiveAttributeInfo_34(info.GetNativePointer(),
                                              fieldAssociation,
                                              attributeType,
                                              native_name.ToPointer(),
                                              arrayType,
                                              numComponents,
                                              numTuples);
      // Freeing the copy right after the native call means the buffer is valid only during that
      // call; without this line every call would leak one unmanaged allocation.
      Marshal.FreeHGlobal(native_name);
    }

    public void DataHasBeenGenerated() {
      vtkDataObject_DataHasBeenGenerated_35(m_instance);
    }

    public void SetExtentTranslator(vtkExtentTranslator translator) {
      vtkDataObject_SetExtentTranslator_36(m_instance,
                                           translator.GetNativePointer());
    }

    /// <summary>
    /// Each call builds a new wrapper around the translator pointer the native side currently
    /// returns.
    /// </summary>
    public vtkExtentTranslator GetExtentTranslator() {
      IntPtr cppResult =
        vtkDataObject_GetExtentTranslator_37(m_instance);

      return new vtkExtentTranslator(cppResult, false);
    }

    /// <summary>
    /// The association type is passed unchanged and the returned native text is copied into a
    /// managed string.
    /// </summary>
    public static string GetAssociationTypeAsString(int associationType) {
      IntPtr cppResult =
        vtkDataObject_GetAssociationTypeAsString_38(associationType);

      return Marshal.PtrToStringAnsi(cppResult);
    }

    /// <summary>
    /// The key accessors from here on share one pattern: the native key pointer is fetched on every
    /// call and wrapped in a new managed object of the matching key class, so two calls return
    /// different wrapper instances even for the same native key, and reference equality between
    /// them says nothing about the key.
    /// </summary>
    public static vtkInformationStringKey DATA_TYPE_NAME() {
      IntPtr cppResult =
        vtkDataObject_DATA_TYPE_NAME_39();

      return new vtkInformationStringKey(cppResult, false);
    }

    public static vtkInformationDataObjectKey DATA_OBJECT() {
      IntPtr cppResult =
        vtkDataObject_DATA_OBJECT_40();

      return new vtkInformationDataObjectKey(cppResult, false);
    }

    public static vtkInformationIntegerKey DATA_EXTENT_TYPE() {
      IntPtr cppResult =
        vtkDataObject_DATA_EXTENT_TYPE_41();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerPointerKey DATA_EXTENT() {
      IntPtr cppResult =
        vtkDataObject_DATA_EXTENT_42();

      return new vtkInformationIntegerPointerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey DATA_PIECE_NUMBER() {
      IntPtr cppResult =
        vtkDataObject_DATA_PIECE_NUMBER_43();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey DATA_NUMBER_OF_PIECES() {
      IntPtr cppResult =
        vtkDataObject_DATA_NUMBER_OF_PIECES_44();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey DATA_NUMBER_OF_GHOST_LEVELS() {
      IntPtr cppResult =
        vtkDataObject_DATA_NUMBER_OF_GHOST_LEVELS_45();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationDoubleVectorKey DATA_TIME_STEPS() {
      IntPtr cppResult =
        vtkDataObject_DATA_TIME_STEPS_46();

      return new vtkInformationDoubleVectorKey(cppResult, false);
    }

    public static vtkInformationInformationVectorKey POINT_DATA_VECTOR() {
      IntPtr cppResult =
        vtkDataObject_POINT_DATA_VECTOR_47();

      return new vtkInformationInformationVectorKey(cppResult, false);
    }

    public static vtkInformationInformationVectorKey CELL_DATA_VECTOR() {
      IntPtr cppResult =
        vtkDataObject_CELL_DATA_VECTOR_48();

      return new vtkInformationInformationVectorKey(cppResult, false);
    }

    public static vtkInformationInformationVectorKey VERTEX_DATA_VECTOR() {
      IntPtr cppResult =
        vtkDataObject_VERTEX_DATA_VECTOR_49();

      return new vtkInformationInformationVectorKey(cppResult, false);
    }

    public static vtkInformationInformationVectorKey EDGE_DATA_VECTOR() {
      IntPtr cppResult =
        vtkDataObject_EDGE_DATA_VECTOR_50();

      return new vtkInformationInformationVectorKey(cppResult, false);
    }

    public static vtkInformationIntegerKey FIELD_ARRAY_TYPE() {
      IntPtr cppResult =
        vtkDataObject_FIELD_ARRAY_TYPE_51();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey FIELD_ASSOCIATION() {
      IntPtr cppResult =
        vtkDataObject_FIELD_ASSOCIATION_52();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey FIELD_ATTRIBUTE_TYPE() {
      IntPtr cppResult =
        vtkDataObject_FIELD_ATTRIBUTE_TYPE_53();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey FIELD_ACTIVE_ATTRIBUTE() {
      IntPtr cppResult =
        vtkDataObject_FIELD_ACTIVE_ATTRIBUTE_54();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey FIELD_NUMBER_OF_COMPONENTS() {
      IntPtr cppResult =
        vtkDataObject_FIELD_NUMBER_OF_COMPONENTS_55();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey FIELD_NUMBER_OF_TUPLES() {
      IntPtr cppResult =
        vtkDataObject_FIELD_NUMBER_OF_TUPLES_56();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationIntegerKey FIELD_OPERATION() {
      IntPtr cppResult =
        vtkDataObject_FIELD_OPERATION_57();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationDoubleVectorKey FIELD_RANGE() {
      IntPtr cppResult =
        vtkDataObject_FIELD_RANGE_58();

      return new vtkInformationDoubleVectorKey(cppResult, false);
    }

    public static vtkInformationDoubleVectorKey PIECE_FIELD_RANGE() {
      IntPtr cppResult =
        vtkDataObject_PIECE_FIELD_RANGE_59();

      return new vtkInformationDoubleVectorKey(cppResult, false);
    }

    public static vtkInformationIntegerVectorKey PIECE_EXTENT() {
      IntPtr cppResult =
        vtkDataObject_PIECE_EXTENT_60();

      return new vtkInformationIntegerVectorKey(cppResult, false);
    }

    public static vtkInformationStringKey FIELD_NAME() {
      IntPtr cppResult =
        vtkDataObject_FIELD_NAME_61();

      return new vtkInformationStringKey(cppResult, false);
    }

    public static vtkInformationDoubleVectorKey ORIGIN() {
      IntPtr cppResult =
        vtkDataObject_ORIGIN_62();

      return new vtkInformationDoubleVectorKey(cppResult, false);
    }

    public static vtkInformationDoubleVectorKey SPACING() {
      IntPtr cppResult =
        vtkDataObject_SPACING_63();

      return new vtkInformationDoubleVectorKey(cppResult, false);
    }

    public static vtkInformationIntegerKey DATA_GEOMETRY_UNMODIFIED() {
      IntPtr cppResult =
        vtkDataObject_DATA_GEOMETRY_UNMODIFIED_64();

      return new vtkInformationIntegerKey(cppResult, false);
    }

    public static vtkInformationDataObjectKey SIL() {
      IntPtr cppResult =
        vtkDataObject_SIL_65();

      return new vtkInformationDataObjectKey(cppResult, false);
    }

    /// <summary>
    /// The native object is created here and stored with SetNativePointer; the constructed flag is
    /// set only after both steps succeed.
    /// </summary>
    public vtkDataObject() : base(false) {
      bool constructed = false;
      try {
        IntPtr cppResult =
          vtkDataObject_() ;
        SetNativePointer(cppResult);
        constructed = true;
      }
      finally {
        // If creation or SetNativePointer throws, this runs base.Dispose(true) before the
        // exception propagates, so a partly built wrapper releases what its base holds; a
        // successful construction skips it.
        if(!constructed) {
          base.Dispose(true);
        }
      }
    }

    /// <summary>
    /// Passes donothing straight to the base constructor and creates no native object here.
    /// </summary>
    public vtkDataObject(bool donothing) : base(donothing) {}
    /// <summary>
    /// Wraps an existing native pointer; the factory and key methods above use this form with
    /// bConst set to false.
    /// </summary>
    public vtkDataObject(IntPtr native, bool bConst) : base(native, bConst) {}
    /// <summary>
    /// Hides the base member with new and does nothing, so Dispose below has no managed state of
    /// its own to release.
    /// </summary>
    private new void DisposeManaged() {}

    /// <summary>
    /// With disposing true, base.Dispose(true) sits in a finally so base cleanup runs even if
    /// DisposeManaged throws; with false only base.Dispose(false) runs and no managed members are
    /// touched.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if(disposing) {
        try {
          DisposeManaged();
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
