/*
 * Wraps a second native multi-block filter with the same call pattern. m_instance is converted to
 * the native filter type with a null check that throws ApplicationException, and arguments are
 * forwarded to Module1 routines. Data-object inputs are converted before the instance, and
 * constructors create the native object or wrap a given pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

/// <summary>
/// Holds no managed fields; every input added through AddInput is kept only on the native filter.
/// </summary>
public class vtkMultiBlockMergeFilter : vtkMultiBlockDataSetAlgorithm{

  /// <summary>
  /// Copies the native C string into a managed string; the returned buffer is only read.
  /// </summary>
  public unsafe    string GetClassName(){          global::vtkMultiBlockMergeFilter* arg0; global::System.IntPtr ret; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bka((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}sbyte* ret8751 = global::Module1.qj((global::vtkObjectBase*)arg0); ret = new global::System.IntPtr((void*)ret8751);
  return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);}


  /// <summary>
  /// The returned native pointer is wrapped in a fresh managed object with bConst false.
  /// </summary>
  public unsafe    vtkMultiBlockMergeFilter NewInstance(){          global::vtkMultiBlockMergeFilter* arg0; global::System.IntPtr ret; global::vtkMultiBlockMergeFilter* ret8752; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bka((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8752 = global::Module1.bkb((global::vtkMultiBlockMergeFilter*)arg0); ret = new global::System.IntPtr((void*)ret8752);
  return new vtkMultiBlockMergeFilter(ret,false);}


  /// <summary>
  /// Only the first conversion, of o to the native vtkObject type, throws on null. The second
  /// conversion's result is wrapped without a check, and a null o fails at GetNativePointer.
  /// </summary>
  public new static unsafe    vtkMultiBlockMergeFilter SafeDownCast(vtk.vtkObject o){           global::vtkObject* arg0; global::System.IntPtr ret; global::vtkMultiBlockMergeFilter* ret8754; global::System.IntPtr opVP = ((vtkObjectBase)o).GetNativePointer();arg0 = global::Module1.py((global::vtkObjectBase*)opVP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8754 = global::Module1.bka((global::vtkObjectBase*)arg0); ret = new global::System.IntPtr((void*)ret8754);
  return new vtkMultiBlockMergeFilter(ret,false);}


  /// <summary>
  /// The data object is checked before the instance, so an unsuitable arg1 throws first. The
  /// integer arg0 reaches the native routine unchanged.
  /// </summary>
  public unsafe    void AddInput(int arg0,vtk.vtkDataObject arg1){                 global::vtkMultiBlockMergeFilter* pArg0; global::vtkDataObject* pArg1; global::System.IntPtr arg1GO = ((vtkObjectBase)arg1).GetNativePointer();pArg1 = global::Module1.zf((global::vtkObjectBase*)arg1GO.ToPointer()); if (pArg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;pArg0 = global::Module1.bka((global::vtkObjectBase*)arg0VP.ToPointer()); if (pArg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bkd((global::vtkMultiBlockMergeFilter*)pArg0,arg0,(global::vtkDataObject*)pArg1);
}


  /// <summary>
  /// Single-argument overload: same conversions and order, with no index passed on.
  /// </summary>
  public unsafe    void AddInput(vtk.vtkDataObject arg0){                 global::vtkMultiBlockMergeFilter* pArg0; global::vtkDataObject* pArg1; global::System.IntPtr arg0GO = ((vtkObjectBase)arg0).GetNativePointer();pArg1 = global::Module1.zf((global::vtkObjectBase*)arg0GO.ToPointer()); if (pArg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;pArg0 = global::Module1.bka((global::vtkObjectBase*)arg0VP.ToPointer()); if (pArg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bkd((global::vtkMultiBlockMergeFilter*)pArg0,(global::vtkDataObject*)pArg1);
}


  

  /// <summary>
  /// Creates the native filter and stores its pointer; the finally block disposes the wrapper if
  /// either step throws first.
  /// </summary>
  public unsafe vtkMultiBlockMergeFilter () : base(false){bool cstypesCreatedC = false;try{global::System.IntPtr h0 = new global::System.IntPtr((void*)(global::Module1.bkc())); base.SetNativePointer(h0);cstypesCreatedC = true;} finally{if(!cstypesCreatedC) base.Dispose(true);} }

  public  vtkMultiBlockMergeFilter (bool donothing) : base(donothing){}
        public  vtkMultiBlockMergeFilter(global::System.IntPtr native, bool bConst) : base(native,bConst){}
    /// <summary>
    /// The empty try block means only the base class releases anything, with the disposing flag
    /// forwarded unchanged.
    /// </summary>
    protected override void Dispose(bool disposing){  if(disposing){try{
  }finally{base.Dispose(true);}} else{base.Dispose(false);}}

  }
}
