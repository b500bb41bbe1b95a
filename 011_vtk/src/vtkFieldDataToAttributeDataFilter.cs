/*
 * Exposes a native filter to managed code through setter and getter pairs keyed by a component
 * index comp. They cover the scalar, vector, normal, tensor and TCoord attributes, and each
 * records a named array, one of its components, a min and max range and a normalize flag. Each
 * instance method passes m_instance through Module1.alj, throws ApplicationException when that
 * yields null, and forwards to one Module1 entry point per operation. String arguments are copied
 * into unmanaged ANSI memory with StringToHGlobalAnsi and freed with FreeHGlobal after the native
 * call. Returned strings are copied into managed strings with PtrToStringAnsi. The static
 * ConstructArray and GetFieldArray work on objects the caller passes in, not on m_instance.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{


public class vtkFieldDataToAttributeDataFilter : vtkDataSetAlgorithm{


public string GetClassName()
{
IntPtr ptr0 = m_instance;
  unsafe {
      // The throw happens before Module1.qj runs, so it never receives a null pointer. The same
      // guard precedes every native call made through m_instance below.
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // The pointer from Module1.qj is only read: PtrToStringAnsi copies the text into a new managed
    // string, and nothing is freed here.
    sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)(ptr1));
    IntPtr ptr3 = new IntPtr(ptr2);
    return Marshal.PtrToStringAnsi(ptr3);
 }//unsafe
}
public vtkFieldDataToAttributeDataFilter NewInstance()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // The pointer from Module1.alk is wrapped with bConst false, the same flag SafeDownCast and
    // GetFieldArray use for the wrappers they return.
    void* ptr2 = Module1.alk((global::vtkFieldDataToAttributeDataFilter*)(ptr1));
    IntPtr ptr3 = new IntPtr(ptr2);
    return new vtkFieldDataToAttributeDataFilter(ptr3,false);
 }//unsafe
}
public static vtkFieldDataToAttributeDataFilter SafeDownCast(vtkObject o)
{
IntPtr ptr0 = o.GetNativePointer();
  unsafe {
      // Throws ApplicationException when Module1.py yields null for the native pointer of o.
      void* ptr1 = Module1.py((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // The result of Module1.alj is wrapped directly as a new vtkFieldDataToAttributeDataFilter
    // with bConst false.
    void* ptr2 = Module1.alj((global::vtkObjectBase*)(ptr1));
    IntPtr ptr3 = new IntPtr(ptr2);
    return new vtkFieldDataToAttributeDataFilter(ptr3,false);
 }//unsafe
}
/// <summary>
/// SetInputFieldToDataObjectField, SetInputFieldToPointDataField and SetInputFieldToCellDataField
/// take no arguments. Each maps to its own entry point (all, alm, aln), so the choice comes from
/// which method is called rather than from a value.
/// </summary>
public void SetInputFieldToDataObjectField()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.all((global::vtkFieldDataToAttributeDataFilter*)(ptr1));
 }//unsafe
}
public void SetInputFieldToPointDataField()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alm((global::vtkFieldDataToAttributeDataFilter*)(ptr1));
 }//unsafe
}
public void SetInputFieldToCellDataField()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.aln((global::vtkFieldDataToAttributeDataFilter*)(ptr1));
 }//unsafe
}
/// <summary>
/// The two output setters have the same shape, using Module1.alo and Module1.alp. Nothing is stored
/// on the managed side, so the setting lives only in the native object.
/// </summary>
public void SetOutputAttributeDataToCellData()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alo((global::vtkFieldDataToAttributeDataFilter*)(ptr1));
 }//unsafe
}
public void SetOutputAttributeDataToPointData()
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alp((global::vtkFieldDataToAttributeDataFilter*)(ptr1));
 }//unsafe
}
/// <summary>
/// Records which array and array component feed component comp of the scalar attribute. The
/// six-argument overload below reaches the same entry point, Module1.alq, with min, max and
/// normalize added.
/// </summary>
public void SetScalarComponent(int comp, string arrayName, int arrayComp)
{
  unsafe
  {
    // arrayName is copied into a null-terminated ANSI buffer in unmanaged memory. Characters with
    // no mapping in the current ANSI code page do not survive the copy unchanged.
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // comp and arrayComp pass through unchanged, with no range check in managed code.
    Module1.alq((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp);
    // The buffer is freed as soon as Module1.alq returns, so the pointer it received stays valid
    // only for the length of that call.
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
public void SetScalarComponent(int comp, string arrayName, int arrayComp, int min, int max, int normalize)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // For example, SetScalarComponent(0, name, 2, 0, 9, 1) hands 0, the buffer, 2, 0, 9 and 1 to
    // Module1.alq in that order, unchanged.
    Module1.alq((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp,min,max,normalize);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
/// <summary>
/// Reads back the name recorded for comp through Module1.alx. A null native pointer gives a null
/// string, because PtrToStringAnsi returns null for IntPtr.Zero.
/// </summary>
public string GetScalarComponentArrayName(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    sbyte* ptr2 = Module1.alx((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
    IntPtr ptr3 = new IntPtr(ptr2);
    return Marshal.PtrToStringAnsi(ptr3);
 }//unsafe
}
/// <summary>
/// GetScalarComponentArrayComponent, MinRange, MaxRange and NormalizeFlag each pass comp to their
/// own entry point (aly, alz, ama, amb) and return the native int as it comes back.
/// </summary>
public int GetScalarComponentArrayComponent(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.aly((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetScalarComponentMinRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.alz((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetScalarComponentMaxRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.ama((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetScalarComponentNormalizeFlag(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amb((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
/// <summary>
/// The vector counterpart of SetScalarComponent uses the same marshalling, with Module1.alr as the
/// entry point for both overloads.
/// </summary>
public void SetVectorComponent(int comp, string arrayName, int arrayComp)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alr((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp);
    IntPtr ptr4 = new IntPtr(ptr1);
    // As in the scalar setters, the ANSI buffer is released only after the native call has
    // returned.
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
public void SetVectorComponent(int comp, string arrayName, int arrayComp, int min, int max, int normalize)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // min, max and normalize are plain ints in every setter overload here and are passed without
    // validation.
    Module1.alr((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp,min,max,normalize);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
/// <summary>
/// The vector getters mirror the scalar ones: amc returns the name, and amd, ame, amf and amg
/// return the integer values for comp.
/// </summary>
public string GetVectorComponentArrayName(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    sbyte* ptr2 = Module1.amc((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
    IntPtr ptr3 = new IntPtr(ptr2);
    return Marshal.PtrToStringAnsi(ptr3);
 }//unsafe
}
public int GetVectorComponentArrayComponent(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amd((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetVectorComponentMinRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.ame((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetVectorComponentMaxRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amf((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetVectorComponentNormalizeFlag(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amg((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
/// <summary>
/// The normal setters use Module1.als for both overloads, with arrayName converted and freed in the
/// same way.
/// </summary>
public void SetNormalComponent(int comp, string arrayName, int arrayComp)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.als((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
public void SetNormalComponent(int comp, string arrayName, int arrayComp, int min, int max, int normalize)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.als((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp,min,max,normalize);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
/// <summary>
/// The normal getters use amh for the name and ami, amj, amk and aml for the integer values.
/// </summary>
public string GetNormalComponentArrayName(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    sbyte* ptr2 = Module1.amh((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
    IntPtr ptr3 = new IntPtr(ptr2);
    return Marshal.PtrToStringAnsi(ptr3);
 }//unsafe
}
public int GetNormalComponentArrayComponent(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.ami((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetNormalComponentMinRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amj((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetNormalComponentMaxRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amk((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetNormalComponentNormalizeFlag(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.aml((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
/// <summary>
/// The tensor setters use Module1.alt for both overloads, keeping the buffer lifetime of the other
/// setters.
/// </summary>
public void SetTensorComponent(int comp, string arrayName, int arrayComp)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alt((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
public void SetTensorComponent(int comp, string arrayName, int arrayComp, int min, int max, int normalize)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alt((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp,min,max,normalize);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
/// <summary>
/// The tensor getters use amm for the name and amn, amo, amp and amq for the integer values.
/// </summary>
public string GetTensorComponentArrayName(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    sbyte* ptr2 = Module1.amm((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
    IntPtr ptr3 = new IntPtr(ptr2);
    return Marshal.PtrToStringAnsi(ptr3);
 }//unsafe
}
public int GetTensorComponentArrayComponent(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amn((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetTensorComponentMinRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amo((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetTensorComponentMaxRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amp((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetTensorComponentNormalizeFlag(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amq((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
/// <summary>
/// The TCoord setters use Module1.alu for both overloads and are the last of the five setter
/// families.
/// </summary>
public void SetTCoordComponent(int comp, string arrayName, int arrayComp)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alu((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
public void SetTCoordComponent(int comp, string arrayName, int arrayComp, int min, int max, int normalize)
{
  unsafe
  {
    IntPtr ptr0 = Marshal.StringToHGlobalAnsi(arrayName);
    sbyte* ptr1 = (sbyte*)(ptr0.ToPointer());
IntPtr ptr2 = m_instance;
      void* ptr3 = Module1.alj((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    Module1.alu((global::vtkFieldDataToAttributeDataFilter*)(ptr3),comp,(sbyte*)ptr1,arrayComp,min,max,normalize);
    IntPtr ptr4 = new IntPtr(ptr1);
    Marshal.FreeHGlobal(ptr4);
  }//unsafe
}
/// <summary>
/// The TCoord getters use amr for the name and ams, amt, amu and amv for the integer values.
/// </summary>
public string GetTCoordComponentArrayName(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    sbyte* ptr2 = Module1.amr((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
    IntPtr ptr3 = new IntPtr(ptr2);
    return Marshal.PtrToStringAnsi(ptr3);
 }//unsafe
}
public int GetTCoordComponentArrayComponent(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.ams((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetTCoordComponentMinRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amt((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetTCoordComponentMaxRange(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amu((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
public int GetTCoordComponentNormalizeFlag(int comp)
{
IntPtr ptr0 = m_instance;
  unsafe {
      void* ptr1 = Module1.alj((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    return Module1.amv((global::vtkFieldDataToAttributeDataFilter*)(ptr1),comp);
 }//unsafe
}
/// <summary>
/// Static, so it needs no m_instance. It works only on the two arrays passed in and returns
/// whatever int Module1.amw produces.
/// </summary>
public static int ConstructArray(vtkDataArray da, int comp, vtkDataArray frray, int fieldComp, int min, int max, int normalize)
{
  unsafe {
    IntPtr ptr0 = da.GetNativePointer();
      // Both arrays go through Module1.ajx, da first, and a null from either throws before
      // Module1.amw is called.
      void* ptr1 = Module1.ajx((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    IntPtr ptr2 = frray.GetNativePointer();
      void* ptr3 = Module1.ajx((global::vtkObjectBase*)(ptr2.ToPointer()));
  if(ptr3 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    // All seven values reach Module1.amw unchanged, with comp and fieldComp selecting components
    // of da and frray respectively.
    return Module1.amw((global::vtkDataArray*)(ptr1),comp,(global::vtkDataArray*)(ptr3),fieldComp,min,max,normalize);
  }//unsafe
}
/// <summary>
/// Static lookup on caller-supplied field data. fd passes through Module1.alv, name is copied to
/// unmanaged ANSI memory for Module1.amx, and the pointer amx returns is wrapped as a vtkDataArray.
/// </summary>
public static vtkDataArray GetFieldArray(vtkFieldData fd, string name, int comp)
{
  unsafe {
    IntPtr ptr0 = fd.GetNativePointer();
      void* ptr1 = Module1.alv((global::vtkObjectBase*)(ptr0.ToPointer()));
  if(ptr1 == null) {
    throw new System.ApplicationException("Could not downcast pointer to native class.");
  }
    IntPtr ptr2 = Marshal.StringToHGlobalAnsi(name);
    sbyte* ptr3 = (sbyte*)(ptr2.ToPointer());
    // Module1.amx receives the unmanaged copy of name together with comp.
    void* ptr4 = Module1.amx((global::vtkFieldData*)(ptr1),(sbyte*)ptr3,comp);
    name.Remove(0,name.Length);
    IntPtr ptr5 = new IntPtr(ptr3);
    name.Insert(0,Marshal.PtrToStringAnsi(ptr5));
    IntPtr ptr6 = new IntPtr(ptr3);
    // The ANSI buffer is freed only after its last read on the line above.
    Marshal.FreeHGlobal(ptr6);
    IntPtr ptr7 = new IntPtr(ptr4);
    // The returned pointer is wrapped as a new vtkDataArray with bConst false.
    return new vtkDataArray(ptr7,false);
  }//unsafe
}
//----default constructor ----
public vtkFieldDataToAttributeDataFilter() : base(false) {
// success stays false if Module1.alw or SetNativePointer throws, so the finally block disposes the
// partly built wrapper and the exception still propagates.
bool success = false;
try{
  unsafe {
    IntPtr ptr0 =new IntPtr( Module1.alw());
    SetNativePointer(ptr0);
    success = true;
 }//unsafe
}//try
finally {
   if(!success){
      Dispose(true);
   }
}//finally
}//constructor


/// <summary>
/// Passes donothing to the base constructor and creates no native object in this body.
/// </summary>
public vtkFieldDataToAttributeDataFilter([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing){}
/// <summary>
/// Wraps an existing native pointer, as NewInstance and SafeDownCast do, without calling
/// Module1.alw.
/// </summary>
public vtkFieldDataToAttributeDataFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native,bConst){}
private void ReleaseManaged(){}


   //----------------------dispose logic-------------------
   protected override void  Dispose([MarshalAs(UnmanagedType.U1)] bool a)
   {
      // With true, ReleaseManaged runs first and base.Dispose(true) still runs in finally if it
      // throws. With false, only the base teardown runs.
      if (a==true)
      {
         try
         {
            this.ReleaseManaged();
         }
         finally
         {
            base.Dispose(true);
         }
      }
      else
      {
        base.Dispose(false);
      }
   }
}}
