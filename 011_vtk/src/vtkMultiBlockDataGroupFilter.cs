/*
 * Wraps a native filter that takes data objects as inputs. Each member converts m_instance to the
 * native filter type, throws ApplicationException if that yields null, and forwards to a Module1
 * routine. Input data objects are converted and checked before the instance, and the constructors
 * either create the native filter or wrap an existing pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{

/// <summary>
/// Declares no fields; all configuration, including added inputs, lives in the native filter behind
/// m_instance.
/// </summary>
public class vtkMultiBlockDataGroupFilter : vtkMultiBlockDataSetAlgorithm{

  /// <summary>
  /// The class name is copied from the C string returned by the native call, and that native buffer
  /// is not freed here.
  /// </summary>
  public unsafe    string GetClassName(){          global::vtkMultiBlockDataGroupFilter* arg0; global::System.IntPtr ret; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bjw((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}sbyte* ret8745 = global::Module1.qj((global::vtkObjectBase*)arg0); ret = new global::System.IntPtr((void*)ret8745);
  return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ret);}


  /// <summary>
  /// Wraps the native pointer returned for the new instance with bConst false.
  /// </summary>
  public unsafe    vtkMultiBlockDataGroupFilter NewInstance(){          global::vtkMultiBlockDataGroupFilter* arg0; global::System.IntPtr ret; global::vtkMultiBlockDataGroupFilter* ret8746; global::System.IntPtr arg0VP = m_instance;arg0 = global::Module1.bjw((global::vtkObjectBase*)arg0VP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8746 = global::Module1.bjx((global::vtkMultiBlockDataGroupFilter*)arg0); ret = new global::System.IntPtr((void*)ret8746);
  return new vtkMultiBlockDataGroupFilter(ret,false);}


  /// <summary>
  /// Only a failed cast of o throws. A failed second cast returns null; otherwise its result is
  /// wrapped.
  /// </summary>
  public new static unsafe    vtkMultiBlockDataGroupFilter SafeDownCast(vtk.vtkObject o){           global::vtkObject* arg0; global::System.IntPtr ret; global::vtkMultiBlockDataGroupFilter* ret8748; global::System.IntPtr opVP = ((vtkObjectBase)o).GetNativePointer();arg0 = global::Module1.py((global::vtkObjectBase*)opVP.ToPointer()); if (arg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}ret8748 = global::Module1.bjw((global::vtkObjectBase*)arg0); if (ret8748 == null) {return null;} ret = new global::System.IntPtr((void*)ret8748);
  return new vtkMultiBlockDataGroupFilter(ret,false);}


  /// <summary>
  /// arg1 is converted to the native data-object type and checked before the instance, so an
  /// unsuitable data object throws first. The integer arg0 is passed through unchanged.
  /// </summary>
  public unsafe    void AddInput(int arg0,vtk.vtkDataObject arg1){                 global::vtkMultiBlockDataGroupFilter* pArg0; global::vtkDataObject* pArg1; global::System.IntPtr arg1GO = ((vtkObjectBase)arg1).GetNativePointer();pArg1 = global::Module1.zf((global::vtkObjectBase*)arg1GO.ToPointer()); if (pArg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;pArg0 = global::Module1.bjw((global::vtkObjectBase*)arg0VP.ToPointer()); if (pArg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjz((global::vtkMultiBlockDataGroupFilter*)pArg0,arg0,(global::vtkDataObject*)pArg1);
}


  /// <summary>
  /// Same check order as the indexed overload, but without an index argument, so the native routine
  /// receives only the filter and the data object.
  /// </summary>
  public unsafe    void AddInput(vtk.vtkDataObject arg0){                 global::vtkMultiBlockDataGroupFilter* pArg0; global::vtkDataObject* pArg1; global::System.IntPtr arg0GO = ((vtkObjectBase)arg0).GetNativePointer();pArg1 = global::Module1.zf((global::vtkObjectBase*)arg0GO.ToPointer()); if (pArg1 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::System.IntPtr arg0VP = m_instance;pArg0 = global::Module1.bjw((global::vtkObjectBase*)arg0VP.ToPointer()); if (pArg0 == null) {throw new System.ApplicationException("Could not downcast pointer to native class.");}global::Module1.bjz((global::vtkMultiBlockDataGroupFilter*)pArg0,(global::vtkDataObject*)pArg1);
}


  

  /// <summary>
  /// Creates the native filter and stores its pointer. If creation or storage throws before the
  /// flag is set, the finally block disposes the wrapper.
  /// </summary>
  public unsafe vtkMultiBlockDataGroupFilter () : base(false){bool cstypesCreatedC = false;try{global::System.IntPtr h0 = new global::System.IntPtr((void*)(global::Module1.bjy())); base.SetNativePointer(h0);cstypesCreatedC = true;} finally{if(!cstypesCreatedC) base.Dispose(true);} }

  public  vtkMultiBlockDataGroupFilter (bool donothing) : base(donothing){}
        /// <summary>
        /// Wraps an existing pointer; NewInstance and SafeDownCast pass false for bConst.
        /// </summary>
        public  vtkMultiBlockDataGroupFilter(global::System.IntPtr native, bool bConst) : base(native,bConst){}
    /// <summary>
    /// No managed resources of its own; both branches only forward the disposing flag to the base.
    /// </summary>
    protected override void Dispose(bool disposing){  if(disposing){try{
  }finally{base.Dispose(true);}} else{base.Dispose(false);}}

  }
}
