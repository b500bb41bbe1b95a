/*
 * Wraps a native Exodus II reader object so managed code can drive it. Each instance method in the
 * Methods region reads the native pointer m_instance and narrows it through Module1.abf to a
 * reader pointer. If that yields null, the method throws ApplicationException; otherwise it calls
 * into Module1 with the reader and its arguments. String arguments are copied into unmanaged ANSI
 * buffers with Marshal.StringToHGlobalAnsi and released with FreeHGlobal after the native call,
 * and returned char pointers become managed strings through PtrToStringAnsi. Static members skip
 * m_instance: the *ArrayName methods read a string directly, and the Global*ID methods work from a
 * vtkDataSet argument.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk {
/// <summary>
/// Declares no managed fields of its own, so all state lives behind the native pointer. Because the
/// pointer is narrowed again on every call, a wrapper whose pointer does not narrow to a reader is
/// not rejected when it is built; it fails with ApplicationException on each method call instead.
/// </summary>
public class vtkExodusIIReader : vtkMultiBlockDataSetAlgorithm{
   
#region Methods
/// <summary>
/// Narrows the stored pointer to the reader type only as a check, then passes it on as a
/// vtkObjectBase pointer. The char pointer that comes back is copied into a managed string, so a
/// null pointer gives a null string rather than an exception.
/// </summary>
public unsafe string GetClassName() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  // A null here means the stored pointer did not narrow to a reader, and the method stops before
  // any native call uses it. The same check, with the same message, guards every instance method
  // below.
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .hq ((global::vtkObjectBase *)__ret );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
// PtrToStringAnsi copies bytes up to the first zero into a new managed string, so the result does
// not depend on the native buffer staying alive afterwards.
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Asks Module1.abg for another reader pointer, using the narrowed current reader, and wraps the
/// result in a new managed object. The current wrapper and its native object are not changed by
/// this call.
/// </summary>
public unsafe vtkExodusIIReader NewInstance() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
global::vtkExodusIIReader *__ret1=Module1 .abg (__ret );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
// The false passed here is the bConst argument of the two-argument constructor, which forwards it
// unchanged to the base class. SafeDownCast and GetSIL use the same value.
return new vtkExodusIIReader(__result0, false);
}

/// <summary>
/// Narrows in two steps: first to vtkObject, then to this reader type. A null from the first step
/// throws ApplicationException; a null from the second, a type mismatch, returns null. A null o fails earlier, with NullReferenceException, when
/// GetNativePointer is called on it.
/// </summary>
public static unsafe vtkExodusIIReader SafeDownCast(vtkObject o) {
// The explicit cast to vtkObjectBase lets any vtkObject subclass be passed in, while
// GetNativePointer is reached through the base type.
System.IntPtr __0 = ((vtkObjectBase)o).GetNativePointer();
global::vtkObject *__ret=Module1 .hi ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
// The pointer from the first step is widened back to vtkObjectBase* because abf takes that type.
// This way abf tests the same object that passed the first check.
global::vtkExodusIIReader *__ret1=Module1 .abf ((global::vtkObjectBase *)__ret );
  if (!(__ret1!= null)) return null;
System.IntPtr __result0 = new System.IntPtr(__ret1 );
// Returns a new wrapper rather than o itself, so a reference comparison between the result and o
// is false even when the cast succeeds.
return new vtkExodusIIReader(__result0, false);
}

/// <summary>
/// Copies fname into an unmanaged buffer, passes the reader and that buffer to Module1.afn, frees
/// the buffer, and only then returns. That order is why the result is stored in a local first. A
/// null fname reaches native code as a null char pointer, because StringToHGlobalAnsi returns
/// IntPtr.Zero for null and FreeHGlobal ignores IntPtr.Zero.
/// </summary>
public unsafe int  CanReadFile(string  fname) {
// StringToHGlobalAnsi converts using the system ANSI code page and appends a terminating zero
// byte. A 9-character ASCII name therefore takes 10 bytes, and characters outside that code page
// may not round-trip.
System.IntPtr ___nativefname_marshal_temp =Marshal.StringToHGlobalAnsi(fname);
sbyte * ___nativefname_marshal =(sbyte *)___nativefname_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .afn (__ret ,___nativefname_marshal );
// The sbyte pointer is rebuilt into an IntPtr. It holds the same address that StringToHGlobalAnsi
// returned, so FreeHGlobal releases exactly that allocation.
System.IntPtr free_0 =new System.IntPtr ((void *)___nativefname_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Returns the int from Module1.afo as is. The wrapper does no conversion to bool, so callers test
/// it against zero themselves.
/// </summary>
public unsafe int  GetGenerateObjectIdCellArray() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afo (__ret );
}

/// <summary>
/// Static, so it needs no reader instance and can be called without constructing one. The char
/// pointer from Module1.abi is copied into a managed string, which is null if the pointer is null.
/// </summary>
public static unsafe string GetObjectIdArrayName() {
sbyte *__ret=Module1 .abi ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Returns the int from Module1.afp unchanged, after the usual narrowing check on m_instance.
/// </summary>
public unsafe int  GetGenerateGlobalElementIdArray() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afp (__ret );
}

/// <summary>
/// Returns the int from Module1.afq unchanged. Like the other Generate getters, this class exposes
/// no matching setter.
/// </summary>
public unsafe int  GetGenerateGlobalNodeIdArray() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afq (__ret );
}

/// <summary>
/// Returns the int from Module1.afr unchanged, after narrowing m_instance to the reader type.
/// </summary>
public unsafe int  GetGenerateFileIdArray() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afr (__ret );
}

/// <summary>
/// Reads an int through Module1.afs. The value is whatever the native reader holds, with no
/// translation on the managed side.
/// </summary>
public unsafe int  GetFileId() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afs (__ret );
}

/// <summary>
/// Static string lookup through Module1.abj. It uses no instance, and a null native pointer becomes
/// a null string.
/// </summary>
public static unsafe string GetGlobalElementIdArrayName() {
sbyte *__ret=Module1 .abj ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Static string lookup through Module1.abk, built the same way as GetGlobalElementIdArrayName but
/// with a separate entry point.
/// </summary>
public static unsafe string GetPedigreeElementIdArrayName() {
sbyte *__ret=Module1 .abk ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// A static lookup that needs no reader. The native pointer of data passes through Module1.mt and
/// must come back non-null, then localID and searchType go unchanged to Module1.aft. A null data
/// throws NullReferenceException at GetNativePointer, before any native call.
/// </summary>
public static unsafe int  GetGlobalElementID(vtkDataSet data, int  localID, int  searchType) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
// This null check guards the data argument rather than m_instance. A failing data set therefore
// throws the same ApplicationException message as a failing reader.
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aft (__ret ,localID ,searchType );
}

/// <summary>
/// Same path as the three-argument overload, but only localID is passed. Module1.aft is called with
/// two arguments, so what happens without searchType is decided on the native side, not in this
/// wrapper.
/// </summary>
public static unsafe int  GetGlobalElementID(vtkDataSet data, int  localID) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aft (__ret ,localID );
}

/// <summary>
/// Static string lookup through Module1.abl, with no instance and no narrowing step.
/// </summary>
public static unsafe string GetGlobalFaceIdArrayName() {
sbyte *__ret=Module1 .abl ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Static string lookup through Module1.abm. A null native pointer gives a null managed string.
/// </summary>
public static unsafe string GetPedigreeFaceIdArrayName() {
sbyte *__ret=Module1 .abm ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Face counterpart of GetGlobalElementID. The data pointer is narrowed the same way, then localID
/// and searchType go unchanged to Module1.afu.
/// </summary>
public static unsafe int  GetGlobalFaceID(vtkDataSet data, int  localID, int  searchType) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afu (__ret ,localID ,searchType );
}

/// <summary>
/// Two-argument form of GetGlobalFaceID. It calls Module1.afu without a search type.
/// </summary>
public static unsafe int  GetGlobalFaceID(vtkDataSet data, int  localID) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afu (__ret ,localID );
}

/// <summary>
/// Static string lookup through Module1.abn, using the same copy-to-managed step as the other
/// *ArrayName statics.
/// </summary>
public static unsafe string GetGlobalEdgeIdArrayName() {
sbyte *__ret=Module1 .abn ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Static string lookup through Module1.abo.
/// </summary>
public static unsafe string GetPedigreeEdgeIdArrayName() {
sbyte *__ret=Module1 .abo ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Edge counterpart of GetGlobalElementID. It narrows data, then forwards localID and searchType
/// unchanged to Module1.afv.
/// </summary>
public static unsafe int  GetGlobalEdgeID(vtkDataSet data, int  localID, int  searchType) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afv (__ret ,localID ,searchType );
}

/// <summary>
/// Two-argument form of GetGlobalEdgeID, calling Module1.afv with data and localID only.
/// </summary>
public static unsafe int  GetGlobalEdgeID(vtkDataSet data, int  localID) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afv (__ret ,localID );
}

/// <summary>
/// Static string lookup through Module1.abp.
/// </summary>
public static unsafe string GetGlobalNodeIdArrayName() {
sbyte *__ret=Module1 .abp ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Static string lookup through Module1.abq, the last of the *ArrayName statics in this class.
/// </summary>
public static unsafe string GetPedigreeNodeIdArrayName() {
sbyte *__ret=Module1 .abq ();
System.IntPtr __result0 = new System.IntPtr(__ret );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Node counterpart of GetGlobalElementID. It narrows data, then forwards localID and searchType to
/// Module1.afw.
/// </summary>
public static unsafe int  GetGlobalNodeID(vtkDataSet data, int  localID, int  searchType) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afw (__ret ,localID ,searchType );
}

/// <summary>
/// Two-argument form of GetGlobalNodeID, calling Module1.afw without a search type.
/// </summary>
public static unsafe int  GetGlobalNodeID(vtkDataSet data, int  localID) {
System.IntPtr __0 = ((vtkObjectBase)data).GetNativePointer();
global::vtkDataSet *__ret=Module1 .mt ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afw (__ret ,localID );
}

/// <summary>
/// Returns the int from Module1.afx unchanged. As with the other flags here, nonzero and zero are
/// left for the caller to interpret.
/// </summary>
public unsafe int  GetApplyDisplacements() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afx (__ret );
}

/// <summary>
/// The float from Module1.afy is stored in a local and returned with no scaling or rounding on the
/// managed side.
/// </summary>
public unsafe float  GetDisplacementMagnitude() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
float __result0 = Module1 .afy (__ret );
return __result0;
}

/// <summary>
/// Returns the int from Module1.afz after the narrowing check.
/// </summary>
public unsafe int  GetHasModeShapes() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afz (__ret );
}

/// <summary>
/// Returns the double from Module1.aga directly. Unlike GetDisplacementMagnitude, it keeps double
/// precision.
/// </summary>
public unsafe double  GetModeShapeTime() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aga (__ret );
}

/// <summary>
/// Returns the int from Module1.agb. The three EdgeFieldDecorations* methods below have no
/// argument, so any value this returns is set on the native side.
/// </summary>
public unsafe int  GetEdgeFieldDecorations() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agb (__ret );
}

/// <summary>
/// Takes no argument: the option is chosen by which entry point is called, here Module1.abr. Abs
/// and abt serve the two sibling methods.
/// </summary>
public unsafe void  EdgeFieldDecorationsNone() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .abr (__ret );
}

/// <summary>
/// Calls Module1.abs with the narrowed reader. Nothing is returned, so a caller that needs to
/// confirm the change reads GetEdgeFieldDecorations afterwards.
/// </summary>
public unsafe void  EdgeFieldDecorationsGlyphs() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .abs (__ret );
}

/// <summary>
/// Calls Module1.abt, the third of the three edge decoration entry points.
/// </summary>
public unsafe void  EdgeFieldDecorationsCornerAveraged() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .abt (__ret );
}

/// <summary>
/// Returns the int from Module1.agc, the face-side counterpart of GetEdgeFieldDecorations.
/// </summary>
public unsafe int  GetFaceFieldDecorations() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agc (__ret );
}

/// <summary>
/// Calls Module1.abu with no argument. This is the face-side counterpart of
/// EdgeFieldDecorationsNone.
/// </summary>
public unsafe void  FaceFieldDecorationsNone() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .abu (__ret );
}

/// <summary>
/// Calls Module1.abv with the narrowed reader and returns nothing.
/// </summary>
public unsafe void  FaceFieldDecorationsGlyphs() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .abv (__ret );
}

/// <summary>
/// Calls Module1.abw, the third face decoration entry point.
/// </summary>
public unsafe void  FaceFieldDecorationsCornerAveraged() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .abw (__ret );
}

/// <summary>
/// Reads a char pointer through Module1.agd and copies it into a managed string. A null pointer
/// yields null.
/// </summary>
public unsafe string  GetTitle() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .agd (__ret );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Returns the int from Module1.age unchanged.
/// </summary>
public unsafe int  GetDimensionality() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .age (__ret );
}

/// <summary>
/// Returns the int from Module1.agf. The wrapper does not cache it, so each call crosses into
/// native code again.
/// </summary>
public unsafe int  GetNumberOfTimeSteps() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agf (__ret );
}

/// <summary>
/// Returns the int from Module1.agg unchanged.
/// </summary>
public unsafe int  GetNumberOfNodesInFile() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agg (__ret );
}

/// <summary>
/// Returns the int from Module1.agh unchanged.
/// </summary>
public unsafe int  GetNumberOfEdgesInFile() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agh (__ret );
}

/// <summary>
/// Returns the int from Module1.agi unchanged.
/// </summary>
public unsafe int  GetNumberOfFacesInFile() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agi (__ret );
}

/// <summary>
/// Returns the int from Module1.agj unchanged.
/// </summary>
public unsafe int  GetNumberOfElementsInFile() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agj (__ret );
}

/// <summary>
/// Maps a name to an int through Module1.agk. The name is copied into an unmanaged buffer for the
/// call and freed before the result is returned.
/// </summary>
public unsafe int  GetObjectTypeFromName(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .agk (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Takes an int and returns text, the reverse shape of GetObjectTypeFromName. arg0 goes unchanged
/// to Module1.agl, and a null result pointer gives a null string.
/// </summary>
public unsafe string  GetObjectTypeName(int arg0) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .agl (__ret ,arg0 );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Returns the int from Module1.agm. It uses a different entry point from GetNumberOfNodesInFile.
/// </summary>
public unsafe int  GetNumberOfNodes() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agm (__ret );
}

/// <summary>
/// objectType goes unchanged to Module1.agn. This wrapper does not check it against any list of
/// types.
/// </summary>
public unsafe int  GetNumberOfObjects(int  objectType) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agn (__ret ,objectType );
}

/// <summary>
/// Forwards objectType and objectIndex unchanged to Module1.ago and returns the int from that call.
/// </summary>
public unsafe int  GetNumberOfEntriesInObject(int objectType, int  objectIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ago (__ret ,objectType ,objectIndex );
}

/// <summary>
/// Forwards objectType and objectIndex to Module1.agp and returns the int id.
/// </summary>
public unsafe int  GetObjectId(int objectType, int  objectIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agp (__ret ,objectType ,objectIndex );
}

/// <summary>
/// Forwards the pair to Module1.agq and copies the returned char pointer into a managed string,
/// which is null if the pointer is null.
/// </summary>
public unsafe string GetObjectName(int objectType, int  objectIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .agq (__ret ,objectType ,objectIndex );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Looks up by numeric id. This overload and the name overload below call the same Module1.agr, and
/// the native side tells them apart by the type of the third argument.
/// </summary>
public unsafe int  GetObjectIndex(int objectType, int  id) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agr (__ret ,objectType ,id );
}

/// <summary>
/// Name form of GetObjectIndex. The name is marshaled to ANSI, passed to Module1.agr, and freed
/// after the call, before the index is returned.
/// </summary>
public unsafe int GetObjectIndex(int objectType, string  objectName) {
System.IntPtr ___nativeobjectName_marshal_temp =Marshal.StringToHGlobalAnsi(objectName);
sbyte * ___nativeobjectName_marshal =(sbyte *)___nativeobjectName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .agr (__ret ,objectType ,___nativeobjectName_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativeobjectName_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name form of the status getter. It shares Module1.abx with the index overload, adding only the
/// allocate-and-free of the ANSI buffer around the call.
/// </summary>
public unsafe int GetObjectStatus(int objectType, string  objectName) {
System.IntPtr ___nativeobjectName_marshal_temp =Marshal.StringToHGlobalAnsi(objectName);
sbyte * ___nativeobjectName_marshal =(sbyte *)___nativeobjectName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .abx (__ret ,objectType ,___nativeobjectName_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativeobjectName_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Index form of GetObjectStatus. No string is marshaled, so the call crosses straight into
/// Module1.abx.
/// </summary>
public unsafe int GetObjectStatus(int objectType, int  objectIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .abx (__ret ,objectType ,objectIndex );
}

/// <summary>
/// Name form of the status setter. status goes unchanged to Module1.ags, and the name buffer is
/// freed once that call returns.
/// </summary>
public unsafe void SetObjectStatus(int objectType, string  objectName, int  status) {
System.IntPtr ___nativeobjectName_marshal_temp =Marshal.StringToHGlobalAnsi(objectName);
sbyte * ___nativeobjectName_marshal =(sbyte *)___nativeobjectName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ags (__ret ,objectType ,___nativeobjectName_marshal ,status );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativeobjectName_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Index form of SetObjectStatus, using the same Module1.ags entry as the name form.
/// </summary>
public unsafe void SetObjectStatus(int objectType, int objectIndex, int  status) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ags (__ret ,objectType ,objectIndex ,status );
}

/// <summary>
/// Returns the count from Module1.agt for the given objectType.
/// </summary>
public unsafe int  GetNumberOfObjectArrays(int  objectType) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agt (__ret ,objectType );
}

/// <summary>
/// arrayIndex goes unchanged to Module1.agu with no range test here. The returned pointer is copied
/// into a managed string.
/// </summary>
public unsafe string  GetObjectArrayName(int  objectType, int  arrayIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .agu (__ret ,objectType ,arrayIndex );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Reverse lookup of GetObjectArrayName. The name is marshaled, passed to Module1.agv, and freed
/// before the int is returned.
/// </summary>
public unsafe int GetObjectArrayIndex(int objectType, string  arrayName) {
System.IntPtr ___nativearrayName_marshal_temp =Marshal.StringToHGlobalAnsi(arrayName);
sbyte * ___nativearrayName_marshal =(sbyte *)___nativearrayName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .agv (__ret ,objectType ,___nativearrayName_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearrayName_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Forwards objectType and arrayIndex to Module1.agw and returns its int.
/// </summary>
public unsafe int  GetNumberOfObjectArrayComponents(int  objectType, int  arrayIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agw (__ret ,objectType ,arrayIndex );
}

/// <summary>
/// Name form of the array status getter. Both overloads reach Module1.aby, and this one adds the
/// ANSI buffer lifecycle around the call.
/// </summary>
public unsafe int GetObjectArrayStatus(int objectType, string  arrayName) {
System.IntPtr ___nativearrayName_marshal_temp =Marshal.StringToHGlobalAnsi(arrayName);
sbyte * ___nativearrayName_marshal =(sbyte *)___nativearrayName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aby (__ret ,objectType ,___nativearrayName_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearrayName_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Index form of GetObjectArrayStatus, calling Module1.aby directly.
/// </summary>
public unsafe int GetObjectArrayStatus(int objectType, int  arrayIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aby (__ret ,objectType ,arrayIndex );
}

/// <summary>
/// Name form of the array status setter. status is passed unchanged to Module1.agx, with no
/// restriction to 0 or 1.
/// </summary>
public unsafe void SetObjectArrayStatus(int objectType, string  arrayName, int  status) {
System.IntPtr ___nativearrayName_marshal_temp =Marshal.StringToHGlobalAnsi(arrayName);
sbyte * ___nativearrayName_marshal =(sbyte *)___nativearrayName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .agx (__ret ,objectType ,___nativearrayName_marshal ,status );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearrayName_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Index form of SetObjectArrayStatus, sharing Module1.agx with the name form.
/// </summary>
public unsafe void SetObjectArrayStatus(int objectType, int arrayIndex, int  status) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .agx (__ret ,objectType ,arrayIndex ,status );
}

/// <summary>
/// Attributes are addressed per object, so this count takes both objectType and objectIndex and
/// returns the int from Module1.agy.
/// </summary>
public unsafe int  GetNumberOfObjectAttributes(int objectType, int  objectIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .agy (__ret ,objectType ,objectIndex );
}

/// <summary>
/// Takes three ints and returns the char pointer from Module1.agz copied into a managed string, or
/// null for a null pointer.
/// </summary>
public unsafe string GetObjectAttributeName(int objectType, int objectIndex, int  attribIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .agz (__ret ,objectType ,objectIndex ,attribIndex );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name lookup within one object. Only attribName is marshaled, while objectType and objectIndex
/// pass as plain ints to Module1.aha.
/// </summary>
public unsafe int GetObjectAttributeIndex(int objectType, int  objectIndex, string  attribName) {
System.IntPtr ___nativeattribName_marshal_temp =Marshal.StringToHGlobalAnsi(attribName);
sbyte * ___nativeattribName_marshal =(sbyte *)___nativeattribName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aha (__ret ,objectType ,objectIndex ,___nativeattribName_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativeattribName_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name form of the attribute status getter. It shares Module1.abz with the index overload.
/// </summary>
public unsafe int GetObjectAttributeStatus(int objectType, int  objectIndex, string  attribName) {
System.IntPtr ___nativeattribName_marshal_temp =Marshal.StringToHGlobalAnsi(attribName);
sbyte * ___nativeattribName_marshal =(sbyte *)___nativeattribName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .abz (__ret ,objectType ,objectIndex ,___nativeattribName_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativeattribName_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Index form of GetObjectAttributeStatus, calling Module1.abz with three ints.
/// </summary>
public unsafe int GetObjectAttributeStatus(int objectType, int objectIndex, int  attribIndex) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .abz (__ret ,objectType ,objectIndex ,attribIndex );
}

/// <summary>
/// Name form of the attribute status setter. The four arguments reach Module1.aca, and the name
/// buffer is freed afterwards.
/// </summary>
public unsafe void SetObjectAttributeStatus(int objectType, int objectIndex, string  attribName, int  status) {
System.IntPtr ___nativeattribName_marshal_temp =Marshal.StringToHGlobalAnsi(attribName);
sbyte * ___nativeattribName_marshal =(sbyte *)___nativeattribName_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aca (__ret ,objectType ,objectIndex ,___nativeattribName_marshal ,status );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativeattribName_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Index form of SetObjectAttributeStatus, also through Module1.aca.
/// </summary>
public unsafe void SetObjectAttributeStatus(int objectType, int objectIndex, int  attribIndex, int  status) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aca (__ret ,objectType ,objectIndex ,attribIndex ,status );
}

/// <summary>
/// Returns the count from Module1.ahb. Part, material, assembly and hierarchy arrays each have
/// their own group of entry points below.
/// </summary>
public unsafe int  GetNumberOfPartArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahb (__ret );
}

/// <summary>
/// arrayIdx goes unchanged to Module1.ahc, and the result is copied into a managed string.
/// </summary>
public unsafe string  GetPartArrayName(int  arrayIdx) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ahc (__ret ,arrayIdx );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Marshals name, passes it to Module1.ahd, frees the buffer, then returns the int.
/// </summary>
public unsafe int GetPartArrayID(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ahd (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Uses the same index as GetPartArrayName but calls Module1.ahe, returning a different string for
/// that index.
/// </summary>
public unsafe string  GetPartBlockInfo(int  arrayIdx) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ahe (__ret ,arrayIdx );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name form of the part status setter. arg0 is marshaled, and flag goes unchanged to Module1.ahf.
/// </summary>
public unsafe void SetPartArrayStatus(string  arg0, int  flag) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahf (__ret ,___nativearg0_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Index form of SetPartArrayStatus, sharing Module1.ahf with the name form.
/// </summary>
public unsafe void SetPartArrayStatus(int index, int  flag) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahf (__ret ,index ,flag );
}

/// <summary>
/// Name form of the part status getter, through Module1.ahg.
/// </summary>
public unsafe int GetPartArrayStatus(string  arg0) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ahg (__ret ,___nativearg0_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Index form of GetPartArrayStatus, calling Module1.ahg with the int index.
/// </summary>
public unsafe int GetPartArrayStatus(int index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahg (__ret ,index );
}

/// <summary>
/// Returns the count from Module1.ahh.
/// </summary>
public unsafe int  GetNumberOfMaterialArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahh (__ret );
}

/// <summary>
/// Forwards arrayIdx to Module1.ahi and copies the returned text into a managed string.
/// </summary>
public unsafe string  GetMaterialArrayName(int  arrayIdx) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ahi (__ret ,arrayIdx );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Marshals name for Module1.ahj and frees it before returning the id.
/// </summary>
public unsafe int GetMaterialArrayID(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ahj (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name form of the material status setter, through Module1.ahk.
/// </summary>
public unsafe void SetMaterialArrayStatus(string  arg0, int  flag) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahk (__ret ,___nativearg0_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Index form of SetMaterialArrayStatus, also through Module1.ahk.
/// </summary>
public unsafe void SetMaterialArrayStatus(int index, int  flag) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahk (__ret ,index ,flag );
}

/// <summary>
/// Name form of the material status getter, through Module1.ahl.
/// </summary>
public unsafe int GetMaterialArrayStatus(string  arg0) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ahl (__ret ,___nativearg0_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Index form of GetMaterialArrayStatus, through Module1.ahl.
/// </summary>
public unsafe int GetMaterialArrayStatus(int index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahl (__ret ,index );
}

/// <summary>
/// Returns the count from Module1.ahm.
/// </summary>
public unsafe int  GetNumberOfAssemblyArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahm (__ret );
}

/// <summary>
/// Forwards arrayIdx to Module1.ahn and copies the returned text into a managed string.
/// </summary>
public unsafe string  GetAssemblyArrayName(int  arrayIdx) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ahn (__ret ,arrayIdx );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Marshals name for Module1.aho and frees it before returning the id.
/// </summary>
public unsafe int GetAssemblyArrayID(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aho (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name form of the assembly status setter, through Module1.ahp.
/// </summary>
public unsafe void SetAssemblyArrayStatus(string  arg0, int  flag) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahp (__ret ,___nativearg0_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Index form of SetAssemblyArrayStatus, through Module1.ahp.
/// </summary>
public unsafe void SetAssemblyArrayStatus(int index, int  flag) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahp (__ret ,index ,flag );
}

/// <summary>
/// Name form of the assembly status getter, through Module1.ahq.
/// </summary>
public unsafe int GetAssemblyArrayStatus(string  arg0) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ahq (__ret ,___nativearg0_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Index form of GetAssemblyArrayStatus, through Module1.ahq.
/// </summary>
public unsafe int GetAssemblyArrayStatus(int index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahq (__ret ,index );
}

/// <summary>
/// Returns the count from Module1.ahr. Unlike the part, material and assembly groups, this group
/// has no name-to-id method.
/// </summary>
public unsafe int  GetNumberOfHierarchyArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahr (__ret );
}

/// <summary>
/// Forwards arrayIdx to Module1.ahs and copies the result into a managed string.
/// </summary>
public unsafe string  GetHierarchyArrayName(int  arrayIdx) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ahs (__ret ,arrayIdx );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name form of the hierarchy status setter, through Module1.aht.
/// </summary>
public unsafe void SetHierarchyArrayStatus(string  arg0, int  flag) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aht (__ret ,___nativearg0_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Index form of SetHierarchyArrayStatus, through Module1.aht.
/// </summary>
public unsafe void SetHierarchyArrayStatus(int index, int  flag) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aht (__ret ,index ,flag );
}

/// <summary>
/// Name form of the hierarchy status getter, through Module1.ahu.
/// </summary>
public unsafe int GetHierarchyArrayStatus(string  arg0) {
System.IntPtr ___nativearg0_marshal_temp =Marshal.StringToHGlobalAnsi(arg0);
sbyte * ___nativearg0_marshal =(sbyte *)___nativearg0_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ahu (__ret ,___nativearg0_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativearg0_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Index form of GetHierarchyArrayStatus, through Module1.ahu.
/// </summary>
public unsafe int GetHierarchyArrayStatus(int index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ahu (__ret ,index );
}

/// <summary>
/// Marshals two strings, type first and name second, passes both to Module1.ahv, and frees them in
/// that same order before returning. A null in either argument reaches native code as a null
/// pointer.
/// </summary>
public unsafe int IsValidVariable(string type, string  name) {
System.IntPtr ___nativetype_marshal_temp =Marshal.StringToHGlobalAnsi(type);
sbyte * ___nativetype_marshal =(sbyte *)___nativetype_marshal_temp.ToPointer ();
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
// Both buffers must still be allocated when this call runs, which is why neither is freed until it
// returns.
int ____result =Module1 .ahv (__ret ,___nativetype_marshal ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativetype_marshal );
Marshal.FreeHGlobal(free_0);
System.IntPtr free_1 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_1);
return ____result;
}

/// <summary>
/// Same two-string pattern as IsValidVariable, but through Module1.ahw, returning an int id.
/// </summary>
public unsafe int GetVariableID(string type, string  name) {
System.IntPtr ___nativetype_marshal_temp =Marshal.StringToHGlobalAnsi(type);
sbyte * ___nativetype_marshal =(sbyte *)___nativetype_marshal_temp.ToPointer ();
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ahw (__ret ,___nativetype_marshal ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativetype_marshal );
Marshal.FreeHGlobal(free_0);
System.IntPtr free_1 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_1);
return ____result;
}

/// <summary>
/// Forwards otype and status to Module1.ahx in a single call, with no string marshaling.
/// </summary>
public unsafe void SetAllArrayStatus(int  otype, int  status) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahx (__ret ,otype ,status );
}

/// <summary>
/// Marshals vName and vType, narrows result and then m_instance, and passes ID, both names and the
/// array to Module1.ahy. A null result throws NullReferenceException at GetNativePointer. Both name
/// buffers are freed after the call, before the int is returned.
/// </summary>
public unsafe int GetTimeSeriesData(int  ID, string  vName, string  vType, vtkFloatArray  result) {
System.IntPtr ___nativevName_marshal_temp =Marshal.StringToHGlobalAnsi(vName);
sbyte * ___nativevName_marshal =(sbyte *)___nativevName_marshal_temp.ToPointer ();
System.IntPtr ___nativevType_marshal_temp =Marshal.StringToHGlobalAnsi(vType);
sbyte * ___nativevType_marshal =(sbyte *)___nativevType_marshal_temp.ToPointer ();
// result is narrowed before the reader. So when both pointers are unusable, the failure reported
// comes from the array check.
System.IntPtr __3 = ((vtkObjectBase)result).GetNativePointer();
global::vtkFloatArray *__ret=Module1 .ts ((global::vtkObjectBase *)__3.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
System.IntPtr __4 = m_instance;
global::vtkExodusIIReader *__ret1=Module1 .abf ((global::vtkObjectBase *)__4.ToPointer() );
  if (!(__ret1!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
// The native array pointer is passed, not a copy. Any change the native side makes to it is
// visible through the same managed result object afterwards.
int ____result =Module1 .ahy (__ret1 ,ID ,___nativevName_marshal ,___nativevType_marshal ,__ret );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativevName_marshal );
Marshal.FreeHGlobal(free_0);
System.IntPtr free_1 =new System.IntPtr ((void *)___nativevType_marshal );
Marshal.FreeHGlobal(free_1);
return ____result;
}

/// <summary>
/// Returns the count from Module1.acb. From here on, each object kind has its own count, name,
/// status-get and status-set entries, with name-based status only.
/// </summary>
public unsafe int  GetNumberOfEdgeBlockArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .acb (__ret );
}

/// <summary>
/// index goes unchanged to Module1.acc, with no range test here. A null pointer back gives a null
/// string.
/// </summary>
public unsafe string  GetEdgeBlockArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .acc (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Marshals name for Module1.acd and frees it before returning the status int.
/// </summary>
public unsafe int GetEdgeBlockArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .acd (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Marshals name, passes flag unchanged to Module1.ace, then frees the buffer. This group has no
/// index-based setter.
/// </summary>
public unsafe void SetEdgeBlockArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ace (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.acf.
/// </summary>
public unsafe int  GetNumberOfFaceBlockArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .acf (__ret );
}

/// <summary>
/// Forwards index to Module1.acg and copies the returned text.
/// </summary>
public unsafe string  GetFaceBlockArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .acg (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.ach, freeing the buffer before returning.
/// </summary>
public unsafe int GetFaceBlockArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ach (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aci, with flag forwarded as given.
/// </summary>
public unsafe void SetFaceBlockArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aci (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.acj.
/// </summary>
public unsafe int  GetNumberOfElementBlockArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .acj (__ret );
}

/// <summary>
/// Forwards index to Module1.ack and copies the returned text.
/// </summary>
public unsafe string  GetElementBlockArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ack (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.acl.
/// </summary>
public unsafe int GetElementBlockArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .acl (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.acm.
/// </summary>
public unsafe void SetElementBlockArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .acm (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.acn.
/// </summary>
public unsafe int  GetNumberOfGlobalResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .acn (__ret );
}

/// <summary>
/// Forwards index to Module1.aco and copies the returned text into a managed string.
/// </summary>
public unsafe string  GetGlobalResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .aco (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.acp. A null name is passed as a null pointer.
/// </summary>
public unsafe int GetGlobalResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .acp (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.acq.
/// </summary>
public unsafe void SetGlobalResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .acq (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.acr.
/// </summary>
public unsafe int  GetNumberOfPointResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .acr (__ret );
}

/// <summary>
/// Forwards index to Module1.acs and copies the returned text.
/// </summary>
public unsafe string  GetPointResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .acs (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.act.
/// </summary>
public unsafe int GetPointResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .act (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.acu.
/// </summary>
public unsafe void SetPointResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .acu (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.acv.
/// </summary>
public unsafe int  GetNumberOfEdgeResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .acv (__ret );
}

/// <summary>
/// Forwards index to Module1.acw and copies the returned text.
/// </summary>
public unsafe string  GetEdgeResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .acw (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.acx.
/// </summary>
public unsafe int GetEdgeResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .acx (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.acy.
/// </summary>
public unsafe void SetEdgeResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .acy (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.acz.
/// </summary>
public unsafe int  GetNumberOfFaceResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .acz (__ret );
}

/// <summary>
/// Forwards index to Module1.ada and copies the returned text.
/// </summary>
public unsafe string  GetFaceResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ada (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.adb.
/// </summary>
public unsafe int GetFaceResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .adb (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.adc.
/// </summary>
public unsafe void SetFaceResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .adc (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.ade.
/// </summary>
public unsafe int  GetNumberOfElementResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ade (__ret );
}

/// <summary>
/// Forwards index to Module1.adf and copies the returned text.
/// </summary>
public unsafe string  GetElementResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .adf (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.adg.
/// </summary>
public unsafe int GetElementResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .adg (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.adh.
/// </summary>
public unsafe void SetElementResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .adh (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.adi, the first of the map groups.
/// </summary>
public unsafe int  GetNumberOfNodeMapArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .adi (__ret );
}

/// <summary>
/// Forwards index to Module1.adj and copies the returned text.
/// </summary>
public unsafe string  GetNodeMapArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .adj (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.adk.
/// </summary>
public unsafe int GetNodeMapArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .adk (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.adl.
/// </summary>
public unsafe void SetNodeMapArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .adl (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.adm.
/// </summary>
public unsafe int  GetNumberOfEdgeMapArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .adm (__ret );
}

/// <summary>
/// Forwards index to Module1.adn and copies the returned text.
/// </summary>
public unsafe string  GetEdgeMapArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .adn (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.ado.
/// </summary>
public unsafe int GetEdgeMapArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ado (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.adp.
/// </summary>
public unsafe void SetEdgeMapArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .adp (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.adq.
/// </summary>
public unsafe int  GetNumberOfFaceMapArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .adq (__ret );
}

/// <summary>
/// Forwards index to Module1.adr and copies the returned text.
/// </summary>
public unsafe string  GetFaceMapArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .adr (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.ads.
/// </summary>
public unsafe int GetFaceMapArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .ads (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.adt.
/// </summary>
public unsafe void SetFaceMapArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .adt (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.adu.
/// </summary>
public unsafe int  GetNumberOfElementMapArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .adu (__ret );
}

/// <summary>
/// Forwards index to Module1.adv and copies the returned text.
/// </summary>
public unsafe string  GetElementMapArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .adv (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.adw.
/// </summary>
public unsafe int GetElementMapArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .adw (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.adx.
/// </summary>
public unsafe void SetElementMapArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .adx (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.ady, the first of the set groups.
/// </summary>
public unsafe int  GetNumberOfNodeSetArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .ady (__ret );
}

/// <summary>
/// Forwards index to Module1.adz and copies the returned text.
/// </summary>
public unsafe string  GetNodeSetArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .adz (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.aea.
/// </summary>
public unsafe int GetNodeSetArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aea (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aeb.
/// </summary>
public unsafe void SetNodeSetArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aeb (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.aec.
/// </summary>
public unsafe int  GetNumberOfSideSetArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aec (__ret );
}

/// <summary>
/// Forwards index to Module1.aed and copies the returned text.
/// </summary>
public unsafe string  GetSideSetArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .aed (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.aee.
/// </summary>
public unsafe int GetSideSetArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aee (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aef.
/// </summary>
public unsafe void SetSideSetArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aef (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.aeg.
/// </summary>
public unsafe int  GetNumberOfEdgeSetArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aeg (__ret );
}

/// <summary>
/// Forwards index to Module1.aeh and copies the returned text.
/// </summary>
public unsafe string  GetEdgeSetArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .aeh (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.aei.
/// </summary>
public unsafe int GetEdgeSetArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aei (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aej.
/// </summary>
public unsafe void SetEdgeSetArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aej (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.aek.
/// </summary>
public unsafe int  GetNumberOfFaceSetArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aek (__ret );
}

/// <summary>
/// Forwards index to Module1.ael and copies the returned text.
/// </summary>
public unsafe string  GetFaceSetArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .ael (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.aem.
/// </summary>
public unsafe int GetFaceSetArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aem (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aen.
/// </summary>
public unsafe void SetFaceSetArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aen (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.aeo.
/// </summary>
public unsafe int  GetNumberOfElementSetArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aeo (__ret );
}

/// <summary>
/// Forwards index to Module1.aep and copies the returned text.
/// </summary>
public unsafe string  GetElementSetArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .aep (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.aeq.
/// </summary>
public unsafe int GetElementSetArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aeq (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aer.
/// </summary>
public unsafe void SetElementSetArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aer (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.aes, the first of the set-result groups.
/// </summary>
public unsafe int  GetNumberOfNodeSetResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aes (__ret );
}

/// <summary>
/// Forwards index to Module1.aet and copies the returned text.
/// </summary>
public unsafe string  GetNodeSetResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .aet (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.aeu.
/// </summary>
public unsafe int GetNodeSetResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aeu (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aev.
/// </summary>
public unsafe void SetNodeSetResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aev (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.aew.
/// </summary>
public unsafe int  GetNumberOfSideSetResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .aew (__ret );
}

/// <summary>
/// Forwards index to Module1.aex and copies the returned text.
/// </summary>
public unsafe string  GetSideSetResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .aex (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.aey.
/// </summary>
public unsafe int GetSideSetResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .aey (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.aez.
/// </summary>
public unsafe void SetSideSetResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aez (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.afa.
/// </summary>
public unsafe int  GetNumberOfEdgeSetResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afa (__ret );
}

/// <summary>
/// Forwards index to Module1.afb and copies the returned text.
/// </summary>
public unsafe string  GetEdgeSetResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .afb (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.afc.
/// </summary>
public unsafe int GetEdgeSetResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .afc (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.afd.
/// </summary>
public unsafe void SetEdgeSetResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .afd (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.afe.
/// </summary>
public unsafe int  GetNumberOfFaceSetResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afe (__ret );
}

/// <summary>
/// Forwards index to Module1.aff and copies the returned text.
/// </summary>
public unsafe string  GetFaceSetResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .aff (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.afg.
/// </summary>
public unsafe int GetFaceSetResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .afg (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.afh.
/// </summary>
public unsafe void SetFaceSetResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .afh (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Returns the count from Module1.afi, the last of the per-kind groups.
/// </summary>
public unsafe int  GetNumberOfElementSetResultArrays() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
return Module1 .afi (__ret );
}

/// <summary>
/// Forwards index to Module1.afj and copies the returned text.
/// </summary>
public unsafe string  GetElementSetResultArrayName(int  index) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
sbyte *__ret1=Module1 .afj (__ret ,index );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return Marshal.PtrToStringAnsi(__result0);
}

/// <summary>
/// Name-based status read through Module1.afk.
/// </summary>
public unsafe int GetElementSetResultArrayStatus(string  name) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
int ____result =Module1 .afk (__ret ,___nativename_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
return ____result;
}

/// <summary>
/// Name-based status write through Module1.afl.
/// </summary>
public unsafe void SetElementSetResultArrayStatus(string  name, int  flag) {
System.IntPtr ___nativename_marshal_temp =Marshal.StringToHGlobalAnsi(name);
sbyte * ___nativename_marshal =(sbyte *)___nativename_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .afl (__ret ,___nativename_marshal ,flag );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativename_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Passes type as an ANSI buffer to Module1.ahz and frees it after the call. Nothing is returned,
/// so the wrapper gives no sign of whether the text was accepted.
/// </summary>
public unsafe void SetFastPathObjectType(string  type) {
System.IntPtr ___nativetype_marshal_temp =Marshal.StringToHGlobalAnsi(type);
sbyte * ___nativetype_marshal =(sbyte *)___nativetype_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .ahz (__ret ,___nativetype_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativetype_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Same one-string pattern as SetFastPathObjectType, through Module1.aia.
/// </summary>
public unsafe void SetFastPathIdType(string  type) {
System.IntPtr ___nativetype_marshal_temp =Marshal.StringToHGlobalAnsi(type);
sbyte * ___nativetype_marshal =(sbyte *)___nativetype_marshal_temp.ToPointer ();
System.IntPtr __1 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__1.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aia (__ret ,___nativetype_marshal );
System.IntPtr free_0 =new System.IntPtr ((void *)___nativetype_marshal );
Marshal.FreeHGlobal(free_0);
}

/// <summary>
/// Forwards id unchanged to Module1.aib. No string is involved, so nothing is allocated or freed.
/// </summary>
public unsafe void SetFastPathObjectId(int  id) {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aib (__ret ,id );
}

/// <summary>
/// Calls Module1.aic with the narrowed reader. Reset, ResetSettings and ResetCache each use a
/// separate entry point, and none of them calls the others on the managed side.
/// </summary>
public unsafe void  Reset() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aic (__ret );
}

/// <summary>
/// Calls Module1.aid with the narrowed reader.
/// </summary>
public unsafe void  ResetSettings() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aid (__ret );
}

/// <summary>
/// Calls Module1.aie with the narrowed reader.
/// </summary>
public unsafe void  ResetCache() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
Module1 .aie (__ret );
}

/// <summary>
/// Wraps the graph pointer from Module1.aif in a new managed vtkGraph each time. Two calls
/// therefore give two distinct managed objects, even when the native pointer is the same.
/// </summary>
public unsafe vtkGraph  GetSIL() {
System.IntPtr __0 = m_instance;
global::vtkExodusIIReader *__ret=Module1 .abf ((global::vtkObjectBase *)__0.ToPointer() );
  if (!(__ret!= null)) throw new System.ApplicationException ("Could not downcast pointer to native class." );
global::vtkGraph *__ret1=Module1 .aif (__ret );
System.IntPtr __result0 = new System.IntPtr(__ret1 );
return new vtkGraph(__result0, false);
}
#endregion
   
#region Constructors and Destructors
/// <summary>
/// Creates the native reader through Module1.afm and attaches it with SetNativePointer. base(false)
/// selects the base constructor with a single bool, the same one the donothing overload forwards
/// to.
/// </summary>
public unsafe vtkExodusIIReader() :base(false) {
  // Stays false until SetNativePointer has returned. If anything before that point throws, the
  // finally block sees false and disposes the half-built wrapper while the exception propagates.
  bool __created = false;
  try {
global::vtkExodusIIReader *__ret=Module1 .afm ();
System.IntPtr __result0 = new System.IntPtr(__ret );
base.SetNativePointer(__result0);
    __created = true;
  } finally {
    // Runs only on the failure path. On success __created is true, and the wrapper stays alive for
    // the caller.
    if (!__created) base.Dispose (true );
  }
}
/// <summary>
/// Passes donothing straight to the base constructor and creates no native object of its own.
/// </summary>
public vtkExodusIIReader( bool donothing) : base(donothing) {}
/// <summary>
/// Wraps an existing native pointer. NewInstance and SafeDownCast use this with bConst false, and
/// both values are forwarded unchanged to the base.
/// </summary>
public vtkExodusIIReader( System.IntPtr native, bool  bConst) : base(native,  bConst) {}
 /// <summary>
 /// Both branches end in base.Dispose with the same disposing value, so explicit disposal and
 /// finalization release through the same base logic. The try/finally keeps the base call running
 /// even if work added to the first branch throws.
 /// </summary>
 protected override void Dispose(bool disposing) {
  if (disposing) {
    try {
      {
      }
    } finally {
      
      // Chain to superclass 
       base.Dispose(disposing);
    }
  } else {
  // Chain to superclass 
   base.Dispose(disposing);
  }
}
#endregion
}
}
