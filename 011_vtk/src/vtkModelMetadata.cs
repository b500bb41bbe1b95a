/*
 * Wraps a native model-metadata object so managed code can use it. Most instance methods read
 * m_instance and convert it to the native model-metadata type. If that conversion yields null they
 * throw ApplicationException; otherwise they forward their arguments to a Module1 routine. String
 * arguments are copied into unmanaged ANSI buffers that live only for the duration of one native
 * call. Returned C strings are copied into managed strings, and returned native objects are
 * wrapped in new vtkModelMetadata instances. The static members work on a vtkDataSet alone, while
 * every instance method needs the native object that the parameterless constructor creates or that
 * the pointer constructor wraps.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

/// <summary>
/// Declares no fields of its own; every piece of metadata lives in the native object behind the
/// inherited m_instance, so the wrapper's state is whatever the native calls leave there.
/// </summary>
public class vtkModelMetadata : vtkObject{

  /// <summary>
  /// After the checked conversion of the instance pointer, the C string returned by the native call
  /// is only read with Marshal.PtrToStringAnsi and never freed here. A null return would therefore
  /// come back as null, not as an empty string.
  /// </summary>
  public unsafe    string GetClassName(){          global::vtkModelMetadata* arg0; global::System.IntPtr ret; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}sbyte* ret8715 = global::Module1.qj((global::vtkObjectBase*)arg0); ret = new global::System.IntPtr((void*)ret8715);
  return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);}


  /// <summary>
  /// The pointer from the native call is wrapped in a new managed object with bConst set to false,
  /// and is not compared with null first. The new wrapper is a separate managed object from this
  /// one.
  /// </summary>
  public unsafe    vtkModelMetadata NewInstance(){          global::vtkModelMetadata* arg0; global::System.IntPtr ret; global::vtkModelMetadata* ret8716; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8716 = global::Module1.bhu((global::vtkModelMetadata*)arg0); ret = new global::System.IntPtr((void*)ret8716);
  return new vtkModelMetadata(ret,false);}


  /// <summary>
  /// Runs two conversions in sequence. Only the first, which turns o into the native vtkObject
  /// type, throws on a null result; the second result is wrapped as it comes. A null o fails with
  /// NullReferenceException at GetNativePointer before any native code runs.
  /// </summary>
  public new static unsafe    vtkModelMetadata SafeDownCast(vtk.vtkObject o){           global::vtkObject* arg0; global::System.IntPtr ret; global::vtkModelMetadata* ret8718; global::System.IntPtr opVP = ((vtkObjectBase)o).GetNativePointer();arg0 = global::Module1.py((global::vtkObjectBase*)opVP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8718 = global::Module1.bht((global::vtkObjectBase*)arg0); ret = new global::System.IntPtr((void*)ret8718);
  return new vtkModelMetadata(ret,false);}


  /// <summary>
  /// The text is copied into an ANSI buffer using the system code page and passed to the native
  /// call. That buffer is released with FreeHGlobal once the call returns, so the native side must
  /// copy the characters if it needs them later. Any pointer it kept would dangle after this method
  /// returns.
  /// </summary>
  public unsafe    void AddInformationLine(string info){                              global::vtkModelMetadata* arg0; global::System.IntPtr info8719VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(info); sbyte* arg1 = (sbyte*)info8719VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bhw((global::vtkModelMetadata*)arg0,(sbyte*)arg1); info=info.Remove(0,info.Length); global::System.IntPtr info8719PV0 = new global::System.IntPtr((void*)arg1); info=info.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(info8719PV0));global::System.IntPtr info8719PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(info8719PV);
}


  /// <summary>
  /// The four strings are copied into ANSI buffers in the order time, date, version, name, and
  /// passed to the native call as name, version, date, time. They are freed afterwards in that
  /// second order. The instance pointer goes through Module1.nr instead of the checked conversion
  /// used elsewhere, so this method raises no ApplicationException of its own for a failed cast.
  /// </summary>
  public unsafe    void AddQARecord(string name,string version,string date,string time){                                                                                                                                              global::System.IntPtr time8721VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(time); sbyte* arg4 = (sbyte*)time8721VP.ToPointer(); global::System.IntPtr date8722VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(date); sbyte* arg3 = (sbyte*)date8722VP.ToPointer(); global::System.IntPtr version8723VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(version); sbyte* arg2 = (sbyte*)version8723VP.ToPointer(); global::System.IntPtr name8720VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name); sbyte* arg1 = (sbyte*)name8720VP.ToPointer(); global::Module1.bhx(global::Module1.nr(m_instance),(sbyte*)arg1,(sbyte*)arg2,(sbyte*)arg3,(sbyte*)arg4); name=name.Remove(0,name.Length); global::System.IntPtr name8720PV0 = new global::System.IntPtr((void*)arg1); name=name.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(name8720PV0));global::System.IntPtr name8720PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(name8720PV);version=version.Remove(0,version.Length); global::System.IntPtr version8723PV0 = new global::System.IntPtr((void*)arg2); version=version.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(version8723PV0));global::System.IntPtr version8723PV = new global::System.IntPtr((void*)arg2); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(version8723PV);date=date.Remove(0,date.Length); global::System.IntPtr date8722PV0 = new global::System.IntPtr((void*)arg3); date=date.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(date8722PV0));global::System.IntPtr date8722PV = new global::System.IntPtr((void*)arg3); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(date8722PV);time=time.Remove(0,time.Length); global::System.IntPtr time8721PV0 = new global::System.IntPtr((void*)arg4); time=time.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(time8721PV0));global::System.IntPtr time8721PV = new global::System.IntPtr((void*)arg4); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(time8721PV);
}


  /// <summary>
  /// Passes varname as a temporary ANSI buffer and blockId unchanged to the native routine. The int
  /// it returns is handed back without interpretation.
  /// </summary>
  public unsafe    int ElementVariableIsDefinedInBlock(string varname,int blockId){                                                              global::vtkModelMetadata* arg0; global::System.IntPtr varname8724VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(varname); sbyte* arg1 = (sbyte*)varname8724VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  // The result is captured in a local first so that the argument buffer can be freed before
  // returning.
  int __csret = global::Module1.biw((global::vtkModelMetadata*)arg0,(sbyte*)arg1,blockId);
  // Cleanup comes only after the native call has returned, because the native routine reads the
  // buffer during the call.
  varname=varname.Remove(0,varname.Length); global::System.IntPtr varname8724PV0 = new global::System.IntPtr((void*)arg1); varname=varname.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(varname8724PV0));global::System.IntPtr varname8724PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(varname8724PV);
  return __csret;
}


  /// <summary>
  /// The name buffer is freed before the returned pointer is read, so the result has to point into
  /// native-owned memory and not into that argument buffer. When the native routine returns a null
  /// pointer, Marshal.PtrToStringAnsi gives null, so callers see null rather than an empty string;
  /// component is passed unchanged.
  /// </summary>
  public unsafe    string FindOriginalElementVariableName(string name,int component){          global::vtkModelMetadata* arg0; global::System.IntPtr ret; sbyte* ret8725; global::System.IntPtr name8726VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name); sbyte* arg1 = (sbyte*)name8726VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8725 = global::Module1.bix((global::vtkModelMetadata*)arg0,(sbyte*)arg1,component); ret = new global::System.IntPtr((void*)ret8725);
global::System.IntPtr name8726PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(name8726PV);  return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);}


  /// <summary>
  /// Node counterpart of the element lookup above, with the same order of freeing the argument
  /// buffer first and reading the returned pointer second. It has the same null-result behaviour.
  /// </summary>
  public unsafe    string FindOriginalNodeVariableName(string name,int component){          global::vtkModelMetadata* arg0; global::System.IntPtr ret; sbyte* ret8727; global::System.IntPtr name8728VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name); sbyte* arg1 = (sbyte*)name8728VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8727 = global::Module1.biy((global::vtkModelMetadata*)arg0,(sbyte*)arg1,component); ret = new global::System.IntPtr((void*)ret8727);
global::System.IntPtr name8728PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(name8728PV);  return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);}


   /// <summary>
   /// Static, so no vtkModelMetadata instance is involved. grid is converted to the native
   /// vtkDataSet type, an ApplicationException is thrown if that yields null, and the native int is
   /// returned unchanged.
   /// </summary>
   public static unsafe    int HasMetadata(vtk.vtkDataSet grid){          global::vtkDataSet* arg0; global::System.IntPtr gridGO = ((vtkObjectBase)grid).GetNativePointer();arg0 = global::Module1.qb((global::vtkObjectBase*)gridGO.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  return global::Module1.biz((global::vtkDataSet*)arg0);}


        /// <summary>
        /// Static and working only on grid, with the same checked conversion as HasMetadata.
        /// Nothing is returned, so any effect shows only in the native data set.
        /// </summary>
        public static unsafe    void RemoveMetadata(vtk.vtkDataSet grid){          global::vtkDataSet* arg0; global::System.IntPtr gridGO = ((vtkObjectBase)grid).GetNativePointer();arg0 = global::Module1.qb((global::vtkObjectBase*)gridGO.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bja((global::vtkDataSet*)arg0);
}


  /// <summary>
  /// The grid argument is converted and checked before the instance, so an unsuitable ugrid throws
  /// before m_instance is examined. The call returns nothing to the caller.
  /// </summary>
  public unsafe    void Pack(vtk.vtkDataSet ugrid){                                  global::vtkModelMetadata* arg0; global::vtkDataSet* arg1; global::System.IntPtr ugridGO = ((vtkObjectBase)ugrid).GetNativePointer();arg1 = global::Module1.qb((global::vtkObjectBase*)ugridGO.ToPointer()); if (arg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjb((global::vtkModelMetadata*)arg0,(global::vtkDataSet*)arg1);
}


  /// <summary>
  /// Uses the same argument-first, instance-second check order as Pack. deleteIt is passed through
  /// untouched, and the native int result is returned as is.
  /// </summary>
  public unsafe    int Unpack(vtk.vtkDataSet ugrid,int deleteIt){          global::vtkModelMetadata* arg0; global::vtkDataSet* arg1; global::System.IntPtr ugridGO = ((vtkObjectBase)ugrid).GetNativePointer();arg1 = global::Module1.qb((global::vtkObjectBase*)ugridGO.ToPointer()); if (arg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  return global::Module1.bjc((global::vtkModelMetadata*)arg0,(global::vtkDataSet*)arg1,deleteIt);}


  /// <summary>
  /// origName is copied to unmanaged memory before ugridVarName, and both buffers stay alive until
  /// the native call returns. numComponents goes through unchanged, and the native int is returned
  /// after both buffers are released.
  /// </summary>
  public unsafe    int AddUGridElementVariable(string ugridVarName,string origName,int numComponents){                                                   global::vtkModelMetadata* arg0; global::System.IntPtr origName8729VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(origName); sbyte* arg2 = (sbyte*)origName8729VP.ToPointer(); global::System.IntPtr ugridVarName8730VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(ugridVarName); sbyte* arg1 = (sbyte*)ugridVarName8730VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  int __csret = global::Module1.bjd((global::vtkModelMetadata*)arg0,(sbyte*)arg1,(sbyte*)arg2,numComponents);
  // Frees the ugridVarName buffer first and then the origName buffer, each once, after the native
  // call has finished with them.
  ugridVarName=ugridVarName.Remove(0,ugridVarName.Length); global::System.IntPtr ugridVarName8730PV0 = new global::System.IntPtr((void*)arg1); ugridVarName=ugridVarName.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ugridVarName8730PV0));global::System.IntPtr ugridVarName8730PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(ugridVarName8730PV);origName=origName.Remove(0,origName.Length); global::System.IntPtr origName8729PV0 = new global::System.IntPtr((void*)arg2); origName=origName.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(origName8729PV0));global::System.IntPtr origName8729PV = new global::System.IntPtr((void*)arg2); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(origName8729PV);
  return __csret;
}


  /// <summary>
  /// Same single-string pattern as ElementVariableIsDefinedInBlock: the name is held in an ANSI
  /// buffer only for the native call, and the native int is returned unmodified.
  /// </summary>
  public unsafe    int RemoveUGridElementVariable(string ugridVarName){                                  global::vtkModelMetadata* arg0; global::System.IntPtr ugridVarName8731VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(ugridVarName); sbyte* arg1 = (sbyte*)ugridVarName8731VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  int __csret = global::Module1.bje((global::vtkModelMetadata*)arg0,(sbyte*)arg1);
  ugridVarName=ugridVarName.Remove(0,ugridVarName.Length); global::System.IntPtr ugridVarName8731PV0 = new global::System.IntPtr((void*)arg1); ugridVarName=ugridVarName.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ugridVarName8731PV0));global::System.IntPtr ugridVarName8731PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(ugridVarName8731PV);
  return __csret;
}


  /// <summary>
  /// Node counterpart of AddUGridElementVariable, with the same buffer lifetime and freeing order.
  /// The returned int is unchanged from the native call.
  /// </summary>
  public unsafe    int AddUGridNodeVariable(string ugridVarName,string origName,int numComponents){                                                   global::vtkModelMetadata* arg0; global::System.IntPtr origName8732VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(origName); sbyte* arg2 = (sbyte*)origName8732VP.ToPointer(); global::System.IntPtr ugridVarName8733VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(ugridVarName); sbyte* arg1 = (sbyte*)ugridVarName8733VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  int __csret = global::Module1.bjf((global::vtkModelMetadata*)arg0,(sbyte*)arg1,(sbyte*)arg2,numComponents);
  ugridVarName=ugridVarName.Remove(0,ugridVarName.Length); global::System.IntPtr ugridVarName8733PV0 = new global::System.IntPtr((void*)arg1); ugridVarName=ugridVarName.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ugridVarName8733PV0));global::System.IntPtr ugridVarName8733PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(ugridVarName8733PV);origName=origName.Remove(0,origName.Length); global::System.IntPtr origName8732PV0 = new global::System.IntPtr((void*)arg2); origName=origName.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(origName8732PV0));global::System.IntPtr origName8732PV = new global::System.IntPtr((void*)arg2); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(origName8732PV);
  return __csret;
}


  /// <summary>
  /// Node counterpart of RemoveUGridElementVariable; the name buffer is freed before the native
  /// result is returned.
  /// </summary>
  public unsafe    int RemoveUGridNodeVariable(string ugridVarName){                                  global::vtkModelMetadata* arg0; global::System.IntPtr ugridVarName8734VP = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(ugridVarName); sbyte* arg1 = (sbyte*)ugridVarName8734VP.ToPointer(); global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  int __csret = global::Module1.bjg((global::vtkModelMetadata*)arg0,(sbyte*)arg1);
  ugridVarName=ugridVarName.Remove(0,ugridVarName.Length); global::System.IntPtr ugridVarName8734PV0 = new global::System.IntPtr((void*)arg1); ugridVarName=ugridVarName.Insert(0,global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ugridVarName8734PV0));global::System.IntPtr ugridVarName8734PV = new global::System.IntPtr((void*)arg1); global::System.Runtime.InteropServices.Marshal.FreeHGlobal(ugridVarName8734PV);
  return __csret;
}


  /// <summary>
  /// em goes through the same checked conversion as this instance, so both must be native
  /// model-metadata objects, and em is checked first. GetNativePointer is called on em directly, so
  /// a null em raises NullReferenceException before any conversion.
  /// </summary>
  public unsafe    int MergeModelMetadata(vtk.vtkModelMetadata em){                                   global::vtkModelMetadata* arg0; global::vtkModelMetadata* arg1; global::System.IntPtr emGO = em.GetNativePointer();arg1 = global::Module1.bht((global::vtkObjectBase*)emGO.ToPointer()); if (arg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  return global::Module1.bjh((global::vtkModelMetadata*)arg0,(global::vtkModelMetadata*)arg1);}


  /// <summary>
  /// Same shape as MergeModelMetadata: em is converted and checked before this instance, and the
  /// native int result is returned unchanged.
  /// </summary>
  public unsafe    int MergeGlobalInformation(vtk.vtkModelMetadata em){                                   global::vtkModelMetadata* arg0; global::vtkModelMetadata* arg1; global::System.IntPtr emGO = em.GetNativePointer();arg1 = global::Module1.bht((global::vtkObjectBase*)emGO.ToPointer()); if (arg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  return global::Module1.bji((global::vtkModelMetadata*)arg0,(global::vtkModelMetadata*)arg1);}


  /// <summary>
  /// Converts globalCellIdList, then grid, then this instance, each throwing ApplicationException
  /// if its conversion gives null. The first unsuitable argument therefore decides which check
  /// fails. The native result is wrapped with bConst false without a null comparison.
  /// </summary>
  public unsafe    vtkModelMetadata ExtractModelMetadata(vtk.vtkIdTypeArray globalCellIdList,vtk.vtkDataSet grid){                                       global::vtkModelMetadata* arg0; global::vtkDataSet* arg2; global::vtkIdTypeArray* arg1; global::System.IntPtr ret; global::vtkModelMetadata* ret8741; global::System.IntPtr globalCellIdListGO = ((vtkObjectBase)globalCellIdList).GetNativePointer();arg1 = global::Module1.zk((global::vtkObjectBase*)globalCellIdListGO.ToPointer()); if (arg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr gridGO = ((vtkObjectBase)grid).GetNativePointer();arg2 = global::Module1.qb((global::vtkObjectBase*)gridGO.ToPointer()); if (arg2 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8741 = global::Module1.bjj((global::vtkModelMetadata*)arg0,(global::vtkIdTypeArray*)arg1,(global::vtkDataSet*)arg2); ret = new global::System.IntPtr((void*)ret8741);
  return new vtkModelMetadata(ret,false);}


  /// <summary>
  /// Takes no arguments beyond the checked instance pointer. It wraps the returned native pointer
  /// in a new vtkModelMetadata in the same way as ExtractModelMetadata.
  /// </summary>
  public unsafe    vtkModelMetadata ExtractGlobalMetadata(){          global::vtkModelMetadata* arg0; global::System.IntPtr ret; global::vtkModelMetadata* ret8742; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8742 = global::Module1.bjk((global::vtkModelMetadata*)arg0); ret = new global::System.IntPtr((void*)ret8742);
  return new vtkModelMetadata(ret,false);}


  /// <summary>
  /// This method and each Free method after it pass only the checked instance pointer to its own
  /// native routine and return nothing. Their only visible effect is on the native object's state.
  /// </summary>
  public unsafe    void FreeAllGlobalData(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjl((global::vtkModelMetadata*)arg0);
}


  public unsafe    void FreeAllLocalData(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjm((global::vtkModelMetadata*)arg0);
}


  /// <summary>
  /// Same checked-instance, no-result pattern; a different native routine is called than for the
  /// global or local variants.
  /// </summary>
  public unsafe    void FreeBlockDependentData(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjn((global::vtkModelMetadata*)arg0);
}


  /// <summary>
  /// Element-name variant of the Free pattern; the node-name method that follows calls a separate
  /// routine.
  /// </summary>
  public unsafe    void FreeOriginalElementVariableNames(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjo((global::vtkModelMetadata*)arg0);
}


  public unsafe    void FreeOriginalNodeVariableNames(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjp((global::vtkModelMetadata*)arg0);
}


  /// <summary>
  /// The used-name and used-variable variants below each call a distinct native routine, so
  /// clearing element data here leaves the node counterparts to their own calls.
  /// </summary>
  public unsafe    void FreeUsedElementVariableNames(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjq((global::vtkModelMetadata*)arg0);
}


  public unsafe    void FreeUsedNodeVariableNames(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjr((global::vtkModelMetadata*)arg0);
}


  public unsafe    void FreeUsedElementVariables(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjs((global::vtkModelMetadata*)arg0);
}


  public unsafe    void FreeUsedNodeVariables(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjt((global::vtkModelMetadata*)arg0);
}


  /// <summary>
  /// Same checked-instance, no-argument call as the Free methods, using yet another native routine.
  /// </summary>
  public unsafe    void Reset(){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bju((global::vtkModelMetadata*)arg0);
}


  /// <summary>
  /// id is forwarded unchanged and the int comes straight from the native call; this wrapper
  /// applies no range check or translation to either value.
  /// </summary>
  public unsafe    int GetBlockLocalIndex(int id){          global::vtkModelMetadata* arg0; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bht((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}
  return global::Module1.bjv((global::vtkModelMetadata*)arg0,id);}


  

  /// <summary>
  /// The base is built with false, then the native object is created and its pointer stored with
  /// SetNativePointer. The flag is set only after both steps succeed, so if either throws, the
  /// finally block disposes the partly built wrapper before the exception propagates.
  /// </summary>
  public unsafe vtkModelMetadata () : base(false){bool cstypesCreatedC = false;try{global::System.IntPtr h0 = new global::System.IntPtr((void*)(global::Module1.bhv())); base.SetNativePointer(h0);cstypesCreatedC = true;} finally{if(!cstypesCreatedC) base.Dispose(true);} }

  /// <summary>
  /// Forwards donothing to the base constructor; this constructor body itself creates no native
  /// object.
  /// </summary>
  public  vtkModelMetadata (bool donothing) : base(donothing){}
        /// <summary>
        /// Wraps an existing native pointer and forwards bConst unchanged. NewInstance,
        /// SafeDownCast and the Extract methods all call it with false.
        /// </summary>
        public  vtkModelMetadata(global::System.IntPtr native, bool bConst) : base(native,bConst){}
    /// <summary>
    /// The try block is empty, so no managed resources are released here; both branches only
    /// forward the disposing flag to the base class.
    /// </summary>
    protected override void Dispose(bool disposing){  if(disposing){try{
  }finally{base.Dispose(true);}} else{base.Dispose(false);}}

  }
}
