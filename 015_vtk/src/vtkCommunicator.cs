/*
 * Wraps a native communicator object for managed callers. Each instance method downcasts the held
 * native pointer (m_instance), throws ApplicationException when that fails, and forwards to a
 * matching Module1 entry point, returning its int result unchanged. Overloads that take
 * vtkDataArray or vtkDataObject arguments downcast those arguments the same way and pass the
 * native pointers straight through. Overloads that take strings copy them into unmanaged ANSI
 * buffers made with Marshal.StringToHGlobalAnsi and pass the raw bytes; for ref parameters they
 * copy the buffer back into the managed string before freeing it with FreeHGlobal. Static members
 * forward without any instance, and the constructors and Dispose tie the wrapper's lifetime to the
 * base class's native-pointer handling.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// No downcast result is stored. Each instance method downcasts m_instance again, so a native
    /// object of the wrong type is caught at the call, not at construction.
    /// </summary>
    public class vtkCommunicator : vtk.vtkObject {
        
        /// <summary>
        /// The name comes from the native object, not from the managed type, through the base-class
        /// entry point called on the downcast pointer.
        /// </summary>
        public unsafe string GetClassName() {
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                // A null result means the held pointer does not refer to an object the
                // communicator downcast accepts. The same check and message guard every instance
                // method below.
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* sbyteresult = Module1.vtkObjectBaseCSGetClassName(tempthis);
            IntPtr tempreturn = new IntPtr(((void*)(sbyteresult)));
            // PtrToStringAnsi copies the characters up to the first zero byte into a new managed
            // string; the native characters are not released here.
            return Marshal.PtrToStringAnsi(tempreturn);
        }
        
        /// <summary>
        /// Asks the native object for a fresh instance and wraps it in a new managed
        /// vtkCommunicator.
        /// </summary>
        public unsafe vtk.vtkCommunicator NewInstance() {
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempreturn = Module1.vtkCommunicatorCSNewInstance(tempthis);
            IntPtr ret = new IntPtr(((void*)(tempreturn)));
            // The returned pointer is wrapped with false as the second constructor argument and is
            // not checked for zero.
            return new vtk.vtkCommunicator(ret, false);
        }
        
        /// <summary>
        /// length is passed on as given, and nothing here compares it with the byte count of data's
        /// copy. data is copied, sent, and the copy is freed before returning.
        /// </summary>
        public unsafe int Send(string data, int length, int remoteHandle, int tag) {
            // The ANSI copy ends in a zero byte. A null data string yields IntPtr.Zero, which is
            // then passed on as a null pointer.
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(data);
            sbyte* datađ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The native call receives the address of the copy, not the managed string, so changes
            // to those bytes never reach data.
            int tempreturn = Module1.vtkCommunicatorCSSend(tempthis, datađ_sbyte, length, remoteHandle, tag);
            IntPtr freedatađ_sbyte = new IntPtr(((void*)(datađ_sbyte)));
            // The copy is freed only after the native call returns, so it stays readable for the
            // whole call.
            Marshal.FreeHGlobal(freedatađ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// The array argument is downcast before this object, so a wrong-typed argument is reported
        /// first. Passing a null array throws NullReferenceException at GetNativePointer, before
        /// any native call.
        /// </summary>
        public unsafe int Send(vtk.vtkDataArray data, int remoteHandle, int tag) {
            void* tempdata = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(data)).GetNativePointer().ToPointer());
            if ((tempdata == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The data-array and data-object overloads hand native pointers straight through. No
            // managed copy is made, so the native object's current contents are what is used.
            return Module1.vtkCommunicatorCSSendDataArray(tempthis, tempdata, remoteHandle, tag);
        }
        
        /// <summary>
        /// Same shape as the array overload, but the argument is downcast to the data-object type
        /// and a different entry point is used.
        /// </summary>
        public unsafe int Send(vtk.vtkDataObject data, int remoteHandle, int tag) {
            void* tempdata = Module1.vtkDataObjectCSSafeDownCast(((vtk.vtkObjectBase)(data)).GetNativePointer().ToPointer());
            if ((tempdata == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Returns the native int unchanged; no meaning is given to it here.
            return Module1.vtkCommunicatorCSSendDataObject(tempthis, tempdata, remoteHandle, tag);
        }
        
        /// <summary>
        /// data serves as both the receive buffer and the result. Its old text only sets the
        /// starting bytes and the size of the unmanaged buffer.
        /// </summary>
        public unsafe int Receive(ref string data, int maxlength, int remoteHandle, int tag) {
            // The receive buffer handed to the native side is an ANSI copy of data, padded to at
            // least maxlength characters, so it holds at least maxlength bytes plus the terminator.
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(data.PadRight(Math.Max(0, maxlength)));
            sbyte* datađ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // maxlength is passed as given even when negative; only the padding above was clamped
            // at zero.
            int tempreturn = Module1.vtkCommunicatorCSReceive(tempthis, datađ_sbyte, maxlength, remoteHandle, tag);
            // Removing everything and then inserting the read-back text fully replaces data. The
            // read stops at the first zero byte in the buffer.
            data = data.Remove(0, data.Length);
            IntPtr redatađ_sbyte = new IntPtr(((void*)(datađ_sbyte)));
            // Example: data is empty and maxlength is 4. If the native call writes "ab" with no
            // zero byte, the buffer reads "ab  " and data becomes that, pad spaces included. If it
            // writes "ab" followed by a zero, data becomes "ab".
            data = data.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(redatađ_sbyte));
            IntPtr freedatađ_sbyte = new IntPtr(((void*)(datađ_sbyte)));
            // The buffer is freed only after its text has been copied into data, because the read
            // needs it live.
            System.Runtime.InteropServices.Marshal.FreeHGlobal(freedatađ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// Receives through the given array's native object, so the array must be non-null. Nothing
        /// is allocated or returned here beyond the native int.
        /// </summary>
        public unsafe int Receive(vtk.vtkDataArray data, int remoteHandle, int tag) {
            void* tempdata = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(data)).GetNativePointer().ToPointer());
            if ((tempdata == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSReceiveDataArray(tempthis, tempdata, remoteHandle, tag);
        }
        
        /// <summary>
        /// Works on the caller's existing data object through its native pointer instead of
        /// returning a new one; compare ReceiveDataObject below.
        /// </summary>
        public unsafe int Receive(vtk.vtkDataObject data, int remoteHandle, int tag) {
            void* tempdata = Module1.vtkDataObjectCSSafeDownCast(((vtk.vtkObjectBase)(data)).GetNativePointer().ToPointer());
            if ((tempdata == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSReceiveDataObject(tempthis, tempdata, remoteHandle, tag);
        }
        
        /// <summary>
        /// Unlike Receive(vtkDataObject, ...), this takes no target object and wraps whatever
        /// pointer the native call returns.
        /// </summary>
        public unsafe vtk.vtkDataObject ReceiveDataObject(int remoteHandle, int tag) {
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This Module1 overload is chosen by its two int arguments. It shares its name with
            // the three-argument one used by Receive.
            void* tempreturn = Module1.vtkCommunicatorCSReceiveDataObject(tempthis, remoteHandle, tag);
            IntPtr ret = new IntPtr(((void*)(tempreturn)));
            // The pointer is wrapped as a plain vtkDataObject with false as the second argument,
            // and it is not checked for zero.
            return new vtk.vtkDataObject(ret, false);
        }
        
        /// <summary>
        /// Only a source id is taken, with no tag or remote handle, unlike Send and Receive.
        /// </summary>
        public unsafe int Broadcast(vtk.vtkDataArray data, int srcProcessId) {
            void* tempdata = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(data)).GetNativePointer().ToPointer());
            if ((tempdata == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSBroadcastDataArray(tempthis, tempdata, srcProcessId);
        }
        
        public unsafe int Broadcast(vtk.vtkDataObject data, int srcProcessId) {
            void* tempdata = Module1.vtkDataObjectCSSafeDownCast(((vtk.vtkObjectBase)(data)).GetNativePointer().ToPointer());
            if ((tempdata == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSBroadcastDataObject(tempthis, tempdata, srcProcessId);
        }
        
        /// <summary>
        /// data is both input and output, handled like the string Receive: padded to length, passed
        /// as raw bytes, then replaced by the text read back up to the first zero byte.
        /// </summary>
        public unsafe int Broadcast(ref string data, int length, int srcProcessId) {
            // Math.Max keeps PadRight from throwing ArgumentOutOfRangeException when length is
            // negative.
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(data.PadRight(Math.Max(0, length)));
            sbyte* datađ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // length goes to the native call unchanged. For length -3, the buffer holds just data
            // and its terminator, but -3 is still passed.
            int tempreturn = Module1.vtkCommunicatorCSBroadcast(tempthis, datađ_sbyte, length, srcProcessId);
            data = data.Remove(0, data.Length);
            IntPtr redatađ_sbyte = new IntPtr(((void*)(datađ_sbyte)));
            data = data.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(redatađ_sbyte));
            IntPtr freedatađ_sbyte = new IntPtr(((void*)(datađ_sbyte)));
            // Freed after the read-back, as in Receive.
            Marshal.FreeHGlobal(freedatađ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// sendBuffer, recvBuffer and this are downcast in that order, and the first one that fails
        /// raises the exception before any native call.
        /// </summary>
        public unsafe int Gather(vtk.vtkDataArray sendBuffer, vtk.vtkDataArray recvBuffer, int destProcessId) {
            void* tempsendBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(sendBuffer)).GetNativePointer().ToPointer());
            if ((tempsendBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* temprecvBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(recvBuffer)).GetNativePointer().ToPointer());
            if ((temprecvBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The native int is the method's result. The arrays are not read or copied on the
            // managed side.
            return Module1.vtkCommunicatorCSGather(tempthis, tempsendBuffer, temprecvBuffer, destProcessId);
        }
        
        /// <summary>
        /// The send text is copied as is, while recvBuffer is padded, so only recvBuffer's copy is
        /// padded to at least length characters.
        /// </summary>
        public unsafe int Gather(string sendBuffer, ref string recvBuffer, int length, int destProcessId) {
            IntPtr tempunusedi = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(sendBuffer);
            sbyte* sendBufferđ_sbyte = ((sbyte*)(tempunusedi.ToPointer()));
            // Uses the same clamp as Broadcast, so a length of 0 or below leaves recvBuffer's copy
            // at its current text.
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length)));
            sbyte* recvBufferđ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // length is passed unchanged. The receive copy is padded to length characters, what
            // one process sends. With several processes the native gather writes length from
            // each, and this wrapper does not know how many there are, so recvBuffer must already
            // be that long.
            int tempreturn = Module1.vtkCommunicatorCSGather(tempthis, sendBufferđ_sbyte, recvBufferđ_sbyte, length, destProcessId);
            // The send copy is freed before recvBuffer is read back. The two are separate
            // allocations, so this order does not affect the result.
            IntPtr freesendBufferđ_sbyte = new IntPtr(((void*)(sendBufferđ_sbyte)));
            Marshal.FreeHGlobal(freesendBufferđ_sbyte);
            // As in Receive, this replaces recvBuffer with the text up to the first zero byte of
            // the receive copy.
            recvBuffer = recvBuffer.Remove(0, recvBuffer.Length);
            IntPtr redatađ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            recvBuffer = recvBuffer.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(redatađ_sbyte));
            IntPtr freerecvBufferđ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            Marshal.FreeHGlobal(freerecvBufferđ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// Same three-downcast pattern as the array Gather, with srcProcessId as the last argument.
        /// </summary>
        public unsafe int Scatter(vtk.vtkDataArray sendBuffer, vtk.vtkDataArray recvBuffer, int srcProcessId) {
            void* tempsendBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(sendBuffer)).GetNativePointer().ToPointer());
            if ((tempsendBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* temprecvBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(recvBuffer)).GetNativePointer().ToPointer());
            if ((temprecvBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSScatter(tempthis, tempsendBuffer, temprecvBuffer, srcProcessId);
        }
        
        /// <summary>
        /// Same buffer handling as the string Gather. sendBuffer is not padded, so its copy is only
        /// as long as its text plus the terminator.
        /// </summary>
        public unsafe int Scatter(string sendBuffer, ref string recvBuffer, int length, int srcProcessId) {
            IntPtr tempunusedi = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(sendBuffer);
            sbyte* sendBufferđ_sbyte = ((sbyte*)(tempunusedi.ToPointer()));
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length)));
            sbyte* recvBufferđ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only one length is passed; the native call gets no separate size for sendBuffer's
            // copy.
            int tempreturn = Module1.vtkCommunicatorCSScatter(tempthis, sendBufferđ_sbyte, recvBufferđ_sbyte, length, srcProcessId);
            IntPtr freesendBufferđ_sbyte = new IntPtr(((void*)(sendBufferđ_sbyte)));
            Marshal.FreeHGlobal(freesendBufferđ_sbyte);
            recvBuffer = recvBuffer.Remove(0, recvBuffer.Length);
            IntPtr redatađ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            recvBuffer = recvBuffer.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(redatađ_sbyte));
            IntPtr freerecvBufferđ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            Marshal.FreeHGlobal(freerecvBufferđ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// No process id is taken; everything else follows the array Gather.
        /// </summary>
        public unsafe int AllGather(vtk.vtkDataArray sendBuffer, vtk.vtkDataArray recvBuffer) {
            void* tempsendBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(sendBuffer)).GetNativePointer().ToPointer());
            if ((tempsendBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* temprecvBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(recvBuffer)).GetNativePointer().ToPointer());
            if ((temprecvBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSAllGather(tempthis, tempsendBuffer, temprecvBuffer);
        }
        
        /// <summary>
        /// The buffers are prepared exactly as in the string Gather: sendBuffer is copied as is,
        /// and recvBuffer is padded to length.
        /// </summary>
        public unsafe int AllGather(string sendBuffer, ref string recvBuffer, int length) {
            IntPtr tempunusedi = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(sendBuffer);
            sbyte* sendBufferđ_sbyte = ((sbyte*)(tempunusedi.ToPointer()));
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length)));
            sbyte* recvBufferđ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Both unmanaged copies stay allocated for the whole call and are freed only after it
            // returns.
            int tempreturn = Module1.vtkCommunicatorCSAllGather(tempthis, sendBufferđ_sbyte, recvBufferđ_sbyte, length);
            IntPtr freesendBufferđ_sbyte = new IntPtr(((void*)(sendBufferđ_sbyte)));
            Marshal.FreeHGlobal(freesendBufferđ_sbyte);
            // recvBuffer is replaced only after the native call returns, so an exception inside
            // that call leaves the ref string unchanged.
            recvBuffer = recvBuffer.Remove(0, recvBuffer.Length);
            IntPtr redatađ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            recvBuffer = recvBuffer.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(redatađ_sbyte));
            IntPtr freerecvBufferđ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            Marshal.FreeHGlobal(freerecvBufferđ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// operation is an int passed through unchecked; its meaning is set on the native side.
        /// </summary>
        public unsafe int Reduce(vtk.vtkDataArray sendBuffer, vtk.vtkDataArray recvBuffer, int operation, int destProcessId) {
            void* tempsendBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(sendBuffer)).GetNativePointer().ToPointer());
            if ((tempsendBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* temprecvBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(recvBuffer)).GetNativePointer().ToPointer());
            if ((temprecvBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSReduce(tempthis, tempsendBuffer, temprecvBuffer, operation, destProcessId);
        }
        
        /// <summary>
        /// Same buffer handling as the string AllGather, plus operation and destProcessId passed
        /// through.
        /// </summary>
        public unsafe int Reduce(string sendBuffer, ref string recvBuffer, int length, int operation, int destProcessId) {
            IntPtr tempunusedi = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(sendBuffer);
            sbyte* sendBufferđ_sbyte = ((sbyte*)(tempunusedi.ToPointer()));
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length)));
            sbyte* recvBufferđ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int tempreturn = Module1.vtkCommunicatorCSReduce(tempthis, sendBufferđ_sbyte, recvBufferđ_sbyte, length, operation, destProcessId);
            IntPtr freesendBufferđ_sbyte = new IntPtr(((void*)(sendBufferđ_sbyte)));
            Marshal.FreeHGlobal(freesendBufferđ_sbyte);
            // Whatever the native call left in the receive copy is read back as ANSI text, so a
            // zero byte anywhere in it ends the string there.
            recvBuffer = recvBuffer.Remove(0, recvBuffer.Length);
            IntPtr redatađ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            recvBuffer = recvBuffer.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(redatađ_sbyte));
            IntPtr freerecvBufferđ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            Marshal.FreeHGlobal(freerecvBufferđ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// Like the array Reduce, without a destination id.
        /// </summary>
        public unsafe int AllReduce(vtk.vtkDataArray sendBuffer, vtk.vtkDataArray recvBuffer, int operation) {
            void* tempsendBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(sendBuffer)).GetNativePointer().ToPointer());
            if ((tempsendBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* temprecvBuffer = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(recvBuffer)).GetNativePointer().ToPointer());
            if ((temprecvBuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSAllReduce(tempthis, tempsendBuffer, temprecvBuffer, operation);
        }
        
        /// <summary>
        /// Like the string Reduce, without destProcessId. The send copy is freed before recvBuffer
        /// is rebuilt, and the receive copy after.
        /// </summary>
        public unsafe int AllReduce(string sendBuffer, ref string recvBuffer, int length, int operation) {
            IntPtr tempunusedi = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(sendBuffer);
            sbyte* sendBufferđ_sbyte = ((sbyte*)(tempunusedi.ToPointer()));
            IntPtr tempunused = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(recvBuffer.PadRight(Math.Max(0, length)));
            sbyte* recvBufferđ_sbyte = ((sbyte*)(tempunused.ToPointer()));
            void* tempthis = Module1.vtkCommunicatorCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int tempreturn = Module1.vtkCommunicatorCSAllReduce(tempthis, sendBufferđ_sbyte, recvBufferđ_sbyte, length, operation);
            IntPtr freesendBufferđ_sbyte = new IntPtr(((void*)(sendBufferđ_sbyte)));
            Marshal.FreeHGlobal(freesendBufferđ_sbyte);
            recvBuffer = recvBuffer.Remove(0, recvBuffer.Length);
            IntPtr redatađ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            recvBuffer = recvBuffer.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(redatađ_sbyte));
            IntPtr freerecvBufferđ_sbyte = new IntPtr(((void*)(recvBufferđ_sbyte)));
            Marshal.FreeHGlobal(freerecvBufferđ_sbyte);
            return tempreturn;
        }
        
        /// <summary>
        /// Static: passes the value through Module1 without any communicator instance, so no
        /// downcast or exception path is involved.
        /// </summary>
        public static void SetUseCopy(int useCopy) {
            Module1.vtkCommunicatorCSSetUseCopy(useCopy);
        }
        
        /// <summary>
        /// Static mapping from one process id to another, done entirely on the native side; pid is
        /// not range-checked here.
        /// </summary>
        public static int GetParentProcessor(int pid) {
            return Module1.vtkCommunicatorCSGetParentProcessor(pid);
        }
        
        /// <summary>
        /// Like GetParentProcessor, a plain pass-through of pid and the native result.
        /// </summary>
        public static int GetLeftChildProcessor(int pid) {
            return Module1.vtkCommunicatorCSGetLeftChildProcessor(pid);
        }
        
        /// <summary>
        /// Static. The data object is downcast before the char array, and both must succeed before
        /// the native call.
        /// </summary>
        public static unsafe int MarshalDataObject(vtk.vtkDataObject @object, vtk.vtkCharArray buffer) {
            void* tempobject = Module1.vtkDataObjectCSSafeDownCast(((vtk.vtkObjectBase)(@object)).GetNativePointer().ToPointer());
            if ((tempobject == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempbuffer = Module1.vtkCharArrayCSSafeDownCast(((vtk.vtkObjectBase)(buffer)).GetNativePointer().ToPointer());
            if ((tempbuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSMarshalDataObject(tempobject, tempbuffer);
        }
        
        /// <summary>
        /// Parameter order is the reverse of MarshalDataObject, with the buffer first and then the
        /// data object, and the downcasts follow that order.
        /// </summary>
        public static unsafe int UnMarshalDataObject(vtk.vtkCharArray buffer, vtk.vtkDataObject @object) {
            void* tempbuffer = Module1.vtkCharArrayCSSafeDownCast(((vtk.vtkObjectBase)(buffer)).GetNativePointer().ToPointer());
            if ((tempbuffer == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempobject = Module1.vtkDataObjectCSSafeDownCast(((vtk.vtkObjectBase)(@object)).GetNativePointer().ToPointer());
            if ((tempobject == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkCommunicatorCSUnMarshalDataObject(tempbuffer, tempobject);
        }
        
        /// <summary>
        /// Calls base(false) first, then installs the pointer returned by vtkCommunicatorCSNew with
        /// SetNativePointer.
        /// </summary>
        public unsafe vtkCommunicator() : 
                base(false) {
            // mustDelete is cleared only after SetNativePointer returns. If creating or installing
            // the pointer throws, the finally block runs base.Dispose(true) and the exception
            // still propagates.
            bool mustDelete = true;
            try {
                IntPtr ret = new IntPtr(((void*)(Module1.vtkCommunicatorCSNew())));
                base.SetNativePointer(ret);
                mustDelete = false;
            }
            finally {
                // Reached with mustDelete still true only when an exception left the try early; on
                // success the new native object is kept.
                if ((mustDelete == true)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing straight to the base constructor; nothing is created here.
        /// </summary>
        public vtkCommunicator([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer without a downcast check, so a wrong type shows up only
        /// when an instance method downcasts it.
        /// </summary>
        public vtkCommunicator(IntPtr native, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void InitializeManagedtovtkCommunicator() {
        }
        
        /// <summary>
        /// 
        ///             Perform clean-up that may be necessary for an explicit call
        ///             of Dispose() (may have no effect in some cases).
        ///         
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // The empty try makes base.Dispose(true) run in the finally block. The disposing flag
            // reaches the base unchanged on both branches.
            if ((disposing == true)) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                // With disposing false, the base handles this path alone; this class adds nothing
                // to either branch.
                base.Dispose(false);
            }
        }
    }
}
