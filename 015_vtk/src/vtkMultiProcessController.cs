/*
 * Exposes a native multi-process controller to managed code through thin wrappers. Each wrapped
 * instance method takes the native pointer held in m_instance and passes it through Module1.iu,
 * throwing ApplicationException if the result is null, and then forwards its arguments to a
 * Module1 entry point. Native int results are returned unchanged, while returned native pointers
 * are wrapped in new managed objects with bConst false. Data arrays and data objects go through
 * the same kind of checked pointer step, while string arguments are copied into unmanaged ANSI
 * buffers that are freed after the call, and ref string outputs are read back up to the first NUL.
 * The constructors and Dispose hand the native pointer to the vtkObject base constructor,
 * SetNativePointer and Dispose.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk{
/// <summary>
/// Its only state is the native pointer in the inherited m_instance, and it adds no fields. Each
/// call re-checks that pointer, so a wrapper whose pointer fails the check throws on every instance
/// method, not once at construction.
/// </summary>
public class vtkMultiProcessController : vtkObject {
/// <summary>
/// The char pointer returned by Module1.ie is copied into a new managed string with
/// PtrToStringAnsi, and this method does not free that pointer.
/// </summary>
public unsafe string GetClassName() { global::vtkMultiProcessController* tempthis; IntPtr utf8; sbyte* tempba; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } tempba = Module1.ie((global::vtkObjectBase*)tempthis); utf8 = new IntPtr(tempba); var __result0 = Marshal.PtrToStringAnsi(utf8); return __result0; }
/// <summary>
/// Returns a fresh managed wrapper around the pointer from Module1.nl, with bConst false; no null
/// check is made on that pointer here, so the result is a non-null managed object.
/// </summary>
public unsafe vtkMultiProcessController NewInstance() { global::vtkMultiProcessController* tempthis; global::vtkMultiProcessController* nativeReturn; IntPtr __result0; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } nativeReturn = Module1.nl(tempthis); __result0 = new IntPtr(nativeReturn); return new vtkMultiProcessController(__result0, false); }
/// <summary>
/// num is forwarded unchanged, with no range check on the managed side, so zero or negative counts
/// reach native code as given.
/// </summary>
public unsafe void SetNumberOfProcesses(int num) { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.od(tempthis, num); }
/// <summary>
/// The string overloads of Gather and AllGather call this to size their receive buffers, so the
/// count it returns at that moment decides the padding they apply.
/// </summary>
public unsafe int GetNumberOfProcesses() { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.oe(tempthis); return __result0; }
/// <summary>
/// Nothing is cached on the managed side; each call crosses into native code through Module1.of.
/// </summary>
public unsafe int GetLocalProcessId() { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.of(tempthis); return __result0; }
/// <summary>
/// Being static, it needs no m_instance and skips the pointer check. Each call wraps the pointer
/// from Module1.og in a new managed object, so repeated calls yield distinct wrappers even when the
/// native pointer is the same.
/// </summary>
public unsafe static vtkMultiProcessController GetGlobalController() { global::vtkMultiProcessController* nativeReturn; IntPtr __result0; nativeReturn = Module1.og(); __result0 = new IntPtr(nativeReturn); return new vtkMultiProcessController(__result0, false); }
/// <summary>
/// Tag-only overload: remoteProcessId and tag go to Module1.nm with no argument payload.
/// </summary>
public unsafe void TriggerRMI(int remoteProcessId, int tag) { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.nm(tempthis, remoteProcessId, tag); }
/// <summary>
/// arg is copied into an unmanaged ANSI buffer before the controller check, passed to Module1.nm,
/// and freed once the call returns, so native code must not keep the pointer past the call; arg
/// itself is never modified.
/// </summary>
public unsafe void TriggerRMI(int remoteProcessId, string arg, int tag) { global::vtkMultiProcessController* tempthis; IntPtr utf8; sbyte* temparg; var __ret = Marshal.StringToHGlobalAnsi(arg); temparg = (sbyte*)(__ret).ToPointer(); var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.nm(tempthis, remoteProcessId, (sbyte*)(temparg), tag); utf8 = new IntPtr(temparg); Marshal.FreeHGlobal(utf8); }
/// <summary>
/// Raw-bytes overload: arg goes through as an untyped pointer with argLength, nothing is copied or
/// freed here, and the caller must keep that memory valid for the call.
/// </summary>
public unsafe void TriggerRMI(int remoteProcessId, IntPtr arg, int argLength, int tag) { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.nm(tempthis, remoteProcessId, arg.ToPointer(), argLength, tag); }
/// <summary>
/// Only the controller pointer is forwarded to Module1.oh; unlike the TriggerRMI overloads, no
/// process id or tag is taken.
/// </summary>
public unsafe void TriggerBreakRMIs() { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.oh(tempthis); }
/// <summary>
/// Same shape as the tag-only TriggerRMI but without a process id: only the tag goes to Module1.nn.
/// </summary>
public unsafe void TriggerRMIOnAllChildren(int tag) { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.nn(tempthis, tag); }
/// <summary>
/// The ANSI copy of arg exists only for the duration of the Module1.nn call and is released right
/// after it.
/// </summary>
public unsafe void TriggerRMIOnAllChildren(string arg, int tag) { global::vtkMultiProcessController* tempthis; IntPtr utf8; sbyte* temparg; var __ret = Marshal.StringToHGlobalAnsi(arg); temparg = (sbyte*)(__ret).ToPointer(); var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.nn(tempthis, (sbyte*)(temparg), tag); utf8 = new IntPtr(temparg); Marshal.FreeHGlobal(utf8); }
/// <summary>
/// The pointer and argLength are forwarded without copying, so the caller owns the bytes and must
/// keep them valid for the call.
/// </summary>
public unsafe void TriggerRMIOnAllChildren(IntPtr arg, int argLength, int tag) { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.nn(tempthis, arg.ToPointer(), argLength, tag); }
/// <summary>
/// Calls Module1.oi with only the controller pointer and returns its int unchanged; the
/// two-argument overload passes reportErrors and dont_loop explicitly instead.
/// </summary>
public unsafe int ProcessRMIs() { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.oi(tempthis); return __result0; }
/// <summary>
/// reportErrors and dont_loop stay plain ints and are forwarded as given; no conversion to bool
/// happens here, so any nonzero value reaches native code unchanged.
/// </summary>
public unsafe int ProcessRMIs(int reportErrors, int dont_loop) { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.oi(tempthis, reportErrors, dont_loop); return __result0; }
/// <summary>
/// Returns the constant 3 without touching native code or any instance; the three tag getters
/// return the distinct values 3, 1 and 2.
/// </summary>
public static int GetBreakRMITag() {
return 3;
}
/// <summary>
/// Constant 1, available without a controller instance.
/// </summary>
public static int GetRMITag() {
return 1;
}
/// <summary>
/// Constant 2, distinct from the other two tag constants.
/// </summary>
public static int GetRMIArgTag() {
return 2;
}
/// <summary>
/// Forwards only the controller pointer to Module1.oa and returns nothing, so no native status is
/// visible to the caller.
/// </summary>
public unsafe void Barrier() { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.oa(tempthis); }
/// <summary>
/// The pointer comes from controller rather than m_instance, so a null controller throws
/// NullReferenceException before any native call, and one whose pointer fails the check throws
/// ApplicationException before Module1.oj runs.
/// </summary>
public unsafe static void SetGlobalController(vtkMultiProcessController controller) { global::vtkMultiProcessController* tempcontroller; var __ret = controller.GetNativePointer(); tempcontroller = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempcontroller != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } Module1.oj(tempcontroller); }
/// <summary>
/// The data pointer is checked first and the controller pointer second; for example, a null data
/// throws NullReferenceException at GetNativePointer before the controller is examined. The int
/// from Module1.nx is returned unchanged.
/// </summary>
public unsafe int Send(vtkDataArray data, int remoteId, int tag) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempdata; var __ret = ((vtkObjectBase)(data)).GetNativePointer(); tempdata = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempdata != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nx(tempthis, tempdata, remoteId, tag); return __result0; }
/// <summary>
/// Matches the array overload, except that the data pointer goes through Module1.js instead of
/// Module1.jq before the null check.
/// </summary>
public unsafe int Send(vtkDataObject data, int remoteId, int tag) { global::vtkMultiProcessController* tempthis; global::vtkDataObject* tempdata; var __ret = ((vtkObjectBase)(data)).GetNativePointer(); tempdata = Module1.js((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempdata != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nx(tempthis, tempdata, remoteId, tag); return __result0; }
/// <summary>
/// Only data is copied to an ANSI buffer; length is passed as given, separately from the string's
/// own length. The buffer is freed after Module1.nx returns and before the result is returned.
/// </summary>
public unsafe int Send(string data, int length, int remoteProcessId, int tag) { global::vtkMultiProcessController* tempthis; IntPtr utf8; sbyte* tempdata; var __ret = Marshal.StringToHGlobalAnsi(data); tempdata = (sbyte*)(__ret).ToPointer(); var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nx(tempthis, (sbyte*)(tempdata), length, remoteProcessId, tag); utf8 = new IntPtr(tempdata); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// Receives into an array the caller supplies and keeps; only its native pointer is passed to
/// Module1.ny.
/// </summary>
public unsafe int Receive(vtkDataArray data, int remoteId, int tag) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempdata; var __ret = ((vtkObjectBase)(data)).GetNativePointer(); tempdata = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempdata != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.ny(tempthis, tempdata, remoteId, tag); return __result0; }
/// <summary>
/// Data object variant, with the same check order as the matching Send overload but using
/// Module1.js.
/// </summary>
public unsafe int Receive(vtkDataObject data, int remoteId, int tag) { global::vtkMultiProcessController* tempthis; global::vtkDataObject* tempdata; var __ret = ((vtkObjectBase)(data)).GetNativePointer(); tempdata = Module1.js((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempdata != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.ny(tempthis, tempdata, remoteId, tag); return __result0; }
/// <summary>
/// The receive buffer is data padded with spaces to at least maxlength characters; for example,
/// "ab" with maxlength 5 gives "ab   " plus a terminating NUL, six bytes in all. After Module1.ny,
/// data is replaced by the buffer text up to the first NUL, so untouched padding spaces remain in
/// the result. A negative maxlength pads nothing, and a null data throws NullReferenceException at
/// PadRight.
/// </summary>
public unsafe int Receive(ref string data, int maxlength, int remoteProcessId, int tag) { IntPtr utf8; global::vtkMultiProcessController* tempthis; sbyte* tempdata; var __ret = Marshal.StringToHGlobalAnsi(data.PadRight(Math.Max(0, maxlength))); tempdata = (sbyte*)(__ret).ToPointer(); var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.ny(tempthis, (sbyte*)(tempdata), maxlength, remoteProcessId, tag); data = data.Remove(0, data.Length); utf8 = new IntPtr(tempdata); data = data.Insert(0, Marshal.PtrToStringAnsi(utf8)); utf8 = new IntPtr(tempdata); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// Unlike Receive, the caller supplies no object: the pointer from Module1.nz is wrapped in a new
/// vtkDataObject with bConst false, with no null check here.
/// </summary>
public unsafe vtkDataObject ReceiveDataObject(int remoteId, int tag) { global::vtkMultiProcessController* tempthis; global::vtkDataObject* nativeReturn; IntPtr __result0; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } nativeReturn = Module1.nz(tempthis, remoteId, tag); __result0 = new IntPtr(nativeReturn); return new vtkDataObject(__result0, false); }
/// <summary>
/// Returns the int from Module1.ob directly.
/// </summary>
public unsafe int GetCount() { global::vtkMultiProcessController* tempthis; var __ret = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.ob(tempthis); return __result0; }
/// <summary>
/// Validates data and then the controller, then forwards both pointers and srcProcessId to
/// Module1.no and returns its int unchanged.
/// </summary>
public unsafe int Broadcast(vtkDataArray data, int srcProcessId) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempdata; var __ret = ((vtkObjectBase)(data)).GetNativePointer(); tempdata = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempdata != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.no(tempthis, tempdata, srcProcessId); return __result0; }
/// <summary>
/// Differs from the array overload only in checking data through Module1.js.
/// </summary>
public unsafe int Broadcast(vtkDataObject data, int srcProcessId) { global::vtkMultiProcessController* tempthis; global::vtkDataObject* tempdata; var __ret = ((vtkObjectBase)(data)).GetNativePointer(); tempdata = Module1.js((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempdata != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.no(tempthis, tempdata, srcProcessId); return __result0; }
/// <summary>
/// data is copied to an ANSI buffer padded to at least length characters and freed once after the
/// call. length is passed as given.
/// </summary>
public unsafe int Broadcast(ref string data, int length, int srcProcessId) { IntPtr utf8; global::vtkMultiProcessController* tempthis; sbyte* tempdata; var __ret = Marshal.StringToHGlobalAnsi(data.PadRight(Math.Max(0, length))); tempdata = (sbyte*)(__ret).ToPointer(); var __ret0 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret0.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.no(tempthis, (sbyte*)(tempdata), length, srcProcessId); data = data.Remove(0, data.Length); utf8 = new IntPtr(tempdata); data = data.Insert(0, Marshal.PtrToStringAnsi(utf8)); utf8 = new IntPtr(tempdata); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// Pointers are validated in the order send buffer, receive buffer, controller; the first null
/// result throws and later ones are not checked. Module1.np then gets both buffers and
/// destProcessId.
/// </summary>
public unsafe int Gather(vtkDataArray sendBuffer, vtkDataArray recvBuffer, int destProcessId) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempsendBuffer; global::vtkDataArray* temprecvBuffer; var __ret = ((vtkObjectBase)(sendBuffer)).GetNativePointer(); tempsendBuffer = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempsendBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = ((vtkObjectBase)(recvBuffer)).GetNativePointer(); temprecvBuffer = Module1.jq((global::vtkObjectBase*)__ret0.ToPointer()); if(!(temprecvBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.np(tempthis, tempsendBuffer, temprecvBuffer, destProcessId); return __result0; }
/// <summary>
/// recvBuffer is padded to length times the process count; for example, length 4 with 3 processes
/// pads to 12 characters, a 13-byte buffer. GetNumberOfProcesses runs its own controller check
/// before this method's check, so it may throw first. The send copy is freed, then recvBuffer takes
/// the receive buffer's text up to its first NUL, and that buffer is freed.
/// </summary>
public unsafe int Gather(string sendBuffer, ref string recvBuffer, int length, int destProcessId) { IntPtr utf8; global::vtkMultiProcessController* tempthis; sbyte* tempsendBuffer; sbyte* temprecvBuffer; var __ret = Marshal.StringToHGlobalAnsi(sendBuffer); tempsendBuffer = (sbyte*)(__ret).ToPointer(); var __ret0 = Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length * GetNumberOfProcesses()))); temprecvBuffer = (sbyte*)(__ret0).ToPointer(); var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.np(tempthis, (sbyte*)(tempsendBuffer), (sbyte*)(temprecvBuffer), length, destProcessId); utf8 = new IntPtr(tempsendBuffer); Marshal.FreeHGlobal(utf8); recvBuffer = recvBuffer.Remove(0, recvBuffer.Length); utf8 = new IntPtr(temprecvBuffer); recvBuffer = recvBuffer.Insert(0, Marshal.PtrToStringAnsi(utf8)); utf8 = new IntPtr(temprecvBuffer); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// Same validation order as the array Gather; srcProcessId is forwarded to Module1.nr.
/// </summary>
public unsafe int Scatter(vtkDataArray sendBuffer, vtkDataArray recvBuffer, int srcProcessId) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempsendBuffer; global::vtkDataArray* temprecvBuffer; var __ret = ((vtkObjectBase)(sendBuffer)).GetNativePointer(); tempsendBuffer = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempsendBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = ((vtkObjectBase)(recvBuffer)).GetNativePointer(); temprecvBuffer = Module1.jq((global::vtkObjectBase*)__ret0.ToPointer()); if(!(temprecvBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nr(tempthis, tempsendBuffer, temprecvBuffer, srcProcessId); return __result0; }
/// <summary>
/// Unlike the string Gather, the receive buffer is padded only to length, not to length times the
/// process count; for example, length 4 gives a 5-byte buffer whatever the process count.
/// </summary>
public unsafe int Scatter(string sendBuffer, ref string recvBuffer, int length, int srcProcessId) { IntPtr utf8; global::vtkMultiProcessController* tempthis; sbyte* tempsendBuffer; sbyte* temprecvBuffer; var __ret = Marshal.StringToHGlobalAnsi(sendBuffer); tempsendBuffer = (sbyte*)(__ret).ToPointer(); var __ret0 = Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length))); temprecvBuffer = (sbyte*)(__ret0).ToPointer(); var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nr(tempthis, (sbyte*)(tempsendBuffer), (sbyte*)(temprecvBuffer), length, srcProcessId); utf8 = new IntPtr(tempsendBuffer); Marshal.FreeHGlobal(utf8); recvBuffer = recvBuffer.Remove(0, recvBuffer.Length); utf8 = new IntPtr(temprecvBuffer); recvBuffer = recvBuffer.Insert(0, Marshal.PtrToStringAnsi(utf8)); utf8 = new IntPtr(temprecvBuffer); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// There is no root process argument: only the two array pointers go to Module1.nt.
/// </summary>
public unsafe int AllGather(vtkDataArray sendBuffer, vtkDataArray recvBuffer) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempsendBuffer; global::vtkDataArray* temprecvBuffer; var __ret = ((vtkObjectBase)(sendBuffer)).GetNativePointer(); tempsendBuffer = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempsendBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = ((vtkObjectBase)(recvBuffer)).GetNativePointer(); temprecvBuffer = Module1.jq((global::vtkObjectBase*)__ret0.ToPointer()); if(!(temprecvBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nt(tempthis, tempsendBuffer, temprecvBuffer); return __result0; }
/// <summary>
/// Like the string Gather, recvBuffer is padded to length times the process count; for example,
/// length 2 with 4 processes gives an 8-character field, and the text read back stops at the first
/// NUL.
/// </summary>
public unsafe int AllGather(string sendBuffer, ref string recvBuffer, int length) { IntPtr utf8; global::vtkMultiProcessController* tempthis; sbyte* tempsendBuffer; sbyte* temprecvBuffer; var __ret = Marshal.StringToHGlobalAnsi(sendBuffer); tempsendBuffer = (sbyte*)(__ret).ToPointer(); var __ret0 = Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length * GetNumberOfProcesses()))); temprecvBuffer = (sbyte*)(__ret0).ToPointer(); var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nt(tempthis, (sbyte*)(tempsendBuffer), (sbyte*)(temprecvBuffer), length); utf8 = new IntPtr(tempsendBuffer); Marshal.FreeHGlobal(utf8); recvBuffer = recvBuffer.Remove(0, recvBuffer.Length); utf8 = new IntPtr(temprecvBuffer); recvBuffer = recvBuffer.Insert(0, Marshal.PtrToStringAnsi(utf8)); utf8 = new IntPtr(temprecvBuffer); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// operation is an int forwarded unchanged to Module1.nv along with destProcessId, with no check of
/// its value here.
/// </summary>
public unsafe int Reduce(vtkDataArray sendBuffer, vtkDataArray recvBuffer, int operation, int destProcessId) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempsendBuffer; global::vtkDataArray* temprecvBuffer; var __ret = ((vtkObjectBase)(sendBuffer)).GetNativePointer(); tempsendBuffer = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempsendBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = ((vtkObjectBase)(recvBuffer)).GetNativePointer(); temprecvBuffer = Module1.jq((global::vtkObjectBase*)__ret0.ToPointer()); if(!(temprecvBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nv(tempthis, tempsendBuffer, temprecvBuffer, operation, destProcessId); return __result0; }
/// <summary>
/// The receive buffer is padded to length only; after the call, recvBuffer holds the buffer text up
/// to the first NUL, and both unmanaged buffers have been freed.
/// </summary>
public unsafe int Reduce(string sendBuffer, ref string recvBuffer, int length, int operation, int destProcessId) { IntPtr utf8; global::vtkMultiProcessController* tempthis; sbyte* tempsendBuffer; sbyte* temprecvBuffer; var __ret = Marshal.StringToHGlobalAnsi(sendBuffer); tempsendBuffer = (sbyte*)(__ret).ToPointer(); var __ret0 = Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length))); temprecvBuffer = (sbyte*)(__ret0).ToPointer(); var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nv(tempthis, (sbyte*)(tempsendBuffer), (sbyte*)(temprecvBuffer), length, operation, destProcessId); utf8 = new IntPtr(tempsendBuffer); Marshal.FreeHGlobal(utf8); recvBuffer = recvBuffer.Remove(0, recvBuffer.Length); utf8 = new IntPtr(temprecvBuffer); recvBuffer = recvBuffer.Insert(0, Marshal.PtrToStringAnsi(utf8)); utf8 = new IntPtr(temprecvBuffer); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// Like the array Reduce but with no destination id; Module1.nw receives the two buffers and
/// operation.
/// </summary>
public unsafe int AllReduce(vtkDataArray sendBuffer, vtkDataArray recvBuffer, int operation) { global::vtkMultiProcessController* tempthis; global::vtkDataArray* tempsendBuffer; global::vtkDataArray* temprecvBuffer; var __ret = ((vtkObjectBase)(sendBuffer)).GetNativePointer(); tempsendBuffer = Module1.jq((global::vtkObjectBase*)__ret.ToPointer()); if(!(tempsendBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret0 = ((vtkObjectBase)(recvBuffer)).GetNativePointer(); temprecvBuffer = Module1.jq((global::vtkObjectBase*)__ret0.ToPointer()); if(!(temprecvBuffer != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nw(tempthis, tempsendBuffer, temprecvBuffer, operation); return __result0; }
/// <summary>
/// Same buffer handling as the string Reduce: the send copy is freed first, and the receive buffer,
/// padded to length, is read back up to the first NUL and then freed.
/// </summary>
public unsafe int AllReduce(string sendBuffer, ref string recvBuffer, int length, int operation) { IntPtr utf8; global::vtkMultiProcessController* tempthis; sbyte* tempsendBuffer; sbyte* temprecvBuffer; var __ret = Marshal.StringToHGlobalAnsi(sendBuffer); tempsendBuffer = (sbyte*)(__ret).ToPointer(); var __ret0 = Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length))); temprecvBuffer = (sbyte*)(__ret0).ToPointer(); var __ret1 = m_instance; tempthis = Module1.iu((global::vtkObjectBase*)__ret1.ToPointer()); if(!(tempthis != null)) { throw new System.ApplicationException("Could not downcast pointer to native class."); } var __result0 = Module1.nw(tempthis, (sbyte*)(tempsendBuffer), (sbyte*)(temprecvBuffer), length, operation); utf8 = new IntPtr(tempsendBuffer); Marshal.FreeHGlobal(utf8); recvBuffer = recvBuffer.Remove(0, recvBuffer.Length); utf8 = new IntPtr(temprecvBuffer); recvBuffer = recvBuffer.Insert(0, Marshal.PtrToStringAnsi(utf8)); utf8 = new IntPtr(temprecvBuffer); Marshal.FreeHGlobal(utf8); return __result0; }
/// <summary>
/// Calls base(false), then stores the pointer from Module1.jt through SetNativePointer. If either
/// step throws, created stays false and the finally block calls base.Dispose(true) before the
/// exception propagates.
/// </summary>
public unsafe vtkMultiProcessController() : base(false) { bool created = false; try { IntPtr native = new IntPtr(Module1.jt()); base.SetNativePointer(native); created = true; } finally { if (!created) { base.Dispose(true); } } }
/// <summary>
/// Passes donothing straight to the base constructor and makes no native call of its own.
/// </summary>
public vtkMultiProcessController(bool donothing) : base(donothing) { }
/// <summary>
/// Wraps an existing native pointer; NewInstance and GetGlobalController use it with bConst false.
/// </summary>
public vtkMultiProcessController(IntPtr native, bool bConst) : base(native, bConst) { }
#region Dispose
/// <summary>
/// Empty hook run by Dispose(true) before the base disposal; it holds no state of its own.
/// </summary>
private void ___vtkMultiProcessController_Dispose(){ }
/// <summary>
/// When disposing, the hook runs inside try so base.Dispose(true) still runs if the hook throws;
/// otherwise only base.Dispose(false) is called and the hook is skipped.
/// </summary>
protected override void Dispose(bool disposing) { if (disposing) { try { ___vtkMultiProcessController_Dispose(); } finally { base.Dispose(true); } } else { base.Dispose(false); }
}
#endregion
}}
