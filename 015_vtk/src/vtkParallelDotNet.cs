/*
 * Wraps native objects for managed callers: each class keeps a native pointer in m_instance, and
 * most methods pass it through a Module1 conversion and then to a Module1 function. A null result
 * from that conversion throws ApplicationException before the forwarded call is made. Object
 * arguments go through the same conversion via GetNativePointer. Results come back as ints and
 * bools as they are, as strings copied out with Marshal.PtrToStringAnsi, or as new wrappers built
 * around returned pointers. String arguments travel in unmanaged ANSI buffers that are freed after
 * the call. Each parameterless constructor gets its native pointer from Module1, stores it with
 * SetNativePointer, and disposes the base if that fails.
 */
using System;

namespace vtk
{
    /// <summary>
    /// Managed wrapper that holds a native vtkSubCommunicator pointer on top of vtkCommunicator. It
    /// has only the members that every wrapper in this namespace carries, so it also serves as the
    /// reference for how those members work.
    /// </summary>
    public class vtkSubCommunicator : vtkCommunicator
    {
        /// <summary>
        /// Returns a managed copy of the text behind a native char pointer. This method neither
        /// frees nor keeps that pointer, so reading the same name twice means two native calls and
        /// two string copies.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                // The typed pointer comes from converting m_instance through Module1. A null
                // result stops the method before any forwarded call, so the later native call
                // never receives null for this object.
                global::vtkSubCommunicator* pClass = Module1.tu((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // The typed pointer is widened back to the base pointer type that this Module1
                // call takes. The returned char pointer is wrapped in an IntPtr only so Marshal
                // can read it.
                global::System.IntPtr __ret = new System.IntPtr(Module1.ie((global::vtkObjectBase*)pClass));
                // PtrToStringAnsi reads up to the first zero byte using the system ANSI code page.
                // A null pointer here would yield null rather than an exception.
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            }

        }

        /// <summary>
        /// Builds a second managed wrapper around the pointer Module1 returns for this object. The
        /// returned pointer is wrapped as it comes, with no null test, and bConst is false.
        /// </summary>
        public vtkSubCommunicator NewInstance()
        {
            unsafe
            {
                global::vtkSubCommunicator* pClass = Module1.tu((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.tv(pClass));
                // This goes through the (IntPtr, bool) constructor, so the wrapper creates no
                // native object of its own here; the parameterless constructor would.
                return new vtkSubCommunicator(__ret, false);
            }

        }

        /// <summary>
        /// Declared static new, so calls made through this type return the derived wrapper instead
        /// of the base result. A null o throws NullReferenceException at GetNativePointer. The
        /// first conversion's null result throws; the second conversion's result is wrapped as
        /// returned.
        /// </summary>
        public static new vtkSubCommunicator SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* __o = Module1.hu((global::vtkObjectBase*)o.GetNativePointer().ToPointer());

                if (__o == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.tu((global::vtkObjectBase*)__o));
                return new vtkSubCommunicator(__ret, false);
            }
        }

        /// <summary>
        /// Chains to the base bool constructor with false, then creates the native object through
        /// Module1 and stores the pointer with SetNativePointer.
        /// </summary>
        public vtkSubCommunicator()
            : base(false)
        {
            unsafe
            {
                // flag becomes true only after SetNativePointer returns. If the Module1 call or
                // SetNativePointer throws, the finally block sees false and runs
                // base.Dispose(true) before the exception leaves the constructor, so a half-built
                // wrapper is disposed at once. On success the finally block does nothing.
                bool flag = false;
                try
                {
                    global::System.IntPtr ptr = new global::System.IntPtr(Module1.tw());
                    SetNativePointer(ptr);
                    flag = true;
                }
                finally
                {
                    if (flag == false)
                        base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Forwards donothing to the base and creates no native object here. m_instance holds
        /// whatever the base constructor leaves in it.
        /// </summary>
        public vtkSubCommunicator(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer instead of creating one. NewInstance and SafeDownCast
        /// both use this constructor with bConst false; what bConst changes is decided by the base
        /// constructor.
        /// </summary>
        public vtkSubCommunicator(global::System.IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void __Register()
        {
        }

        /// <summary>
        /// Adds no cleanup of its own. base.Dispose(disposing) sits in finally, so it runs for both
        /// true and false, and it would still run if something placed in the try block threw.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }

    /// <summary>
    /// Wrapper for a native vtkSubGroup pointer. Besides the common members, it forwards
    /// Initialize, Gather, Broadcast, Barrier and two other calls, converting strings and the
    /// vtkCommunicator argument to native form first.
    /// </summary>
    public class vtkSubGroup : vtkObject
    {
        /// <summary>
        /// Same pattern as the other GetClassName methods, with Module1.tx as the conversion. The
        /// string is copied out, and the native pointer is left alone.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                global::vtkSubGroup* pClass = Module1.tx((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ie((global::vtkObjectBase*)pClass));
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            }

        }

        /// <summary>
        /// The new wrapper takes whatever pointer Module1.ty returns, with bConst false. No null
        /// test is made on that result.
        /// </summary>
        public vtkSubGroup NewInstance()
        {
            unsafe
            {
                global::vtkSubGroup* pClass = Module1.tx((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ty(pClass));
                return new vtkSubGroup(__ret, false);
            }

        }

        /// <summary>
        /// A null o throws NullReferenceException before any native call. A failed first conversion
        /// throws ApplicationException, and the Module1.tx result is wrapped as returned.
        /// </summary>
        public static new vtkSubGroup SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* __o = Module1.hu((global::vtkObjectBase*)o.GetNativePointer().ToPointer());

                if (__o == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.tx((global::vtkObjectBase*)__o));
                return new vtkSubGroup(__ret, false);
            }
        }

        /// <summary>
        /// c is converted before this object, so if both are invalid the error comes from c; the
        /// two failures throw the same message, so the message alone does not show which one
        /// failed. A null c throws NullReferenceException. p0, p1, me and tag reach the native call
        /// unchanged, and its int result is returned as it is.
        /// </summary>
        public int Initialize(int p0, int p1, int me, int tag, vtkCommunicator c)
        {
            unsafe
            {
                global::vtkCommunicator* __c = Module1.jd((global::vtkObjectBase*)c.GetNativePointer().ToPointer());

                if (__c == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::vtkSubGroup* pClass = Module1.tx((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                return Module1.ua(pClass, p0, p1, me, tag, __c);
            }
        }

        /// <summary>
        /// Returns the native call's int result. Afterwards to holds the text left in the receive
        /// buffer, read up to its first zero byte.
        /// </summary>
        public int Gather(string data, ref string to, int length, int root)
        {
            unsafe
            {
                // Each string is copied into its own unmanaged ANSI buffer plus a terminator, the
                // receiving one padded to at least length characters. The native call works only
                // on these copies, and characters outside the current ANSI code page do not
                // survive the copy.
                global::System.IntPtr native = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(data);
                sbyte* native_data = (sbyte*)native.ToPointer();
                // PadRight throws ArgumentOutOfRangeException on a negative width, so Math.Max
                // clamps it to 0. For example, to "abc" with length 5 becomes "abc  ", while
                // length -1 leaves "abc" unpadded. A null to throws NullReferenceException here.
                global::System.IntPtr __native_to = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(to.PadRight(Math.Max(0, length)));
                sbyte* native_to = (sbyte*)__native_to.ToPointer();
                global::System.IntPtr __this = m_instance;
                global::vtkSubGroup* pThis = Module1.tx((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // length and root reach the native call unchanged. The receive copy holds one
                // member's length characters. With several members the root receives length from
                // each, and this wrapper does not know how many there are, so the string passed
                // as to must already be that long.
                int __ret = Module1.ub(pThis, native_data, native_to, length, root);
                data.Remove(0, data.Length);

                global::System.IntPtr __native_data = new global::System.IntPtr(native_data);
                data.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__native_data));
                // The send buffer is freed only after its last read. Freeing it earlier would make
                // PtrToStringAnsi read released memory.
                global::System.IntPtr __local = new global::System.IntPtr(native_data);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(__local);

                // to is rebuilt from the receive buffer up to its first zero byte, so padding
                // stays in the result. For example, to "ab" with length 4 comes back as "ab  "
                // unless the native call overwrote it, and a zero byte written early shortens it.
                to = to.Remove(0, to.Length);

                global::System.IntPtr __to_result = new global::System.IntPtr(native_to);
                to = to.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__to_result));
                global::System.IntPtr native___native_to = new global::System.IntPtr(native_to);
                // Freed only after the read above. The native side must not keep either buffer
                // beyond the call, since both are released before this method returns.
                System.Runtime.InteropServices.Marshal.FreeHGlobal(native___native_to);
                return __ret;
            }
        }

        /// <summary>
        /// Sends and receives through one shared buffer. After the call, the caller's string is
        /// replaced by the buffer's text, and the native int result is returned unchanged.
        /// </summary>
        public int Broadcast(ref string data, int length, int root)
        {
            unsafe
            {
                // The string is copied into an unmanaged ANSI buffer, padded to at least length
                // characters, plus a terminator. The native call sees only this copy.
                global::System.IntPtr native = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(data.PadRight(Math.Max(0, length)));
                sbyte* native_data = (sbyte*)native.ToPointer();
                global::System.IntPtr __this = m_instance;
                global::vtkSubGroup* pThis = Module1.tx((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // length and root reach the native call unchanged, even when the padding width was
                // clamped. For example, length -2 pads to 0 because of Math.Max, yet the native
                // side still receives -2.
                int __ret = Module1.uc(pThis, native_data, length, root);
                // data "hi" with length 4 is sent as "hi  " and, if not overwritten, returns as
                // "hi  ", padding included. A zero byte written earlier in the buffer cuts the
                // returned text short at that point.
                data = data.Remove(0, data.Length);

                global::System.IntPtr __native_data = new global::System.IntPtr(native_data);
                data = data.Insert(0, System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__native_data));
                global::System.IntPtr native__native_data = new global::System.IntPtr(native_data);
                // The buffer is released only after PtrToStringAnsi has copied its contents.
                System.Runtime.InteropServices.Marshal.FreeHGlobal(native__native_data);
                return __ret;
            }
        }

        /// <summary>
        /// Forwards root and then length, unchanged, and returns nothing. The order is the reverse
        /// of Gather's parameters (length, root), so check argument order when switching between
        /// the two.
        /// </summary>
        public void setGatherPattern(int root, int length)
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkSubGroup* pThis = Module1.tx((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.ug(pThis, root, length);
            }
        }

        /// <summary>
        /// processID is forwarded as given, and the native int comes back untouched. This wrapper
        /// checks no range.
        /// </summary>
        public int getLocalRank(int processID)
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkSubGroup* pThis = Module1.tx((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                return Module1.uh(pThis, processID);
            }
        }

        /// <summary>
        /// Takes no arguments and returns the native int result as it is, after the usual null test
        /// on the converted pointer.
        /// </summary>
        public int Barrier()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkSubGroup* pThis = Module1.tx((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                return Module1.ui(pThis);
            }
        }

        /// <summary>
        /// Forwards with no arguments and gives the caller nothing back.
        /// </summary>
        public void PrintSubGroup()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkSubGroup* pThis = Module1.tx((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.uj(pThis);
            }
        }

        /// <summary>
        /// Follows the same create-then-SetNativePointer steps as the other parameterless
        /// constructors, using Module1.tz. If either step throws, base.Dispose(true) runs.
        /// </summary>
        public vtkSubGroup()
            : base(false)
        {
            unsafe
            {
                bool flag = false;
                try
                {
                    global::System.IntPtr ptr = new global::System.IntPtr(Module1.tz());
                    SetNativePointer(ptr);
                    flag = true;
                }
                finally
                {
                    if (flag == false)
                        base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Creates no native object; the base constructor decides what donothing does.
        /// </summary>
        public vtkSubGroup(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Wraps a given pointer. NewInstance and SafeDownCast call this constructor with bConst
        /// false.
        /// </summary>
        public vtkSubGroup(global::System.IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void __Register()
        {
        }

        /// <summary>
        /// Defers all cleanup to base.Dispose, called from finally.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }

    /// <summary>
    /// Wrapper for a native vtkTemporalFractal pointer on vtkTemporalDataSetAlgorithm. It carries
    /// only the common wrapper members, with Module1.uk as its conversion.
    /// </summary>
    public class vtkTemporalFractal : vtkTemporalDataSetAlgorithm
    {
        public string GetClassName()
        {
            unsafe
            {
                global::vtkTemporalFractal* pClass = Module1.uk((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ie((global::vtkObjectBase*)pClass));
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            }

        }

        /// <summary>
        /// The pointer from Module1.ul is wrapped with bConst false and no null test.
        /// </summary>
        public vtkTemporalFractal NewInstance()
        {
            unsafe
            {
                global::vtkTemporalFractal* pClass = Module1.uk((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ul(pClass));
                return new vtkTemporalFractal(__ret, false);
            }

        }

        /// <summary>
        /// A null o throws NullReferenceException; otherwise the Module1.uk result is wrapped as
        /// returned, once the first conversion has passed its null test.
        /// </summary>
        public static new vtkTemporalFractal SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* __o = Module1.hu((global::vtkObjectBase*)o.GetNativePointer().ToPointer());

                if (__o == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.uk((global::vtkObjectBase*)__o));
                return new vtkTemporalFractal(__ret, false);
            }
        }

        /// <summary>
        /// Creates the native object through Module1.um. If creation or SetNativePointer throws,
        /// the wrapper is disposed before the exception escapes.
        /// </summary>
        public vtkTemporalFractal()
            : base(false)
        {
            unsafe
            {
                bool flag = false;
                try
                {
                    global::System.IntPtr ptr = new global::System.IntPtr(Module1.um());
                    SetNativePointer(ptr);
                    flag = true;
                }
                finally
                {
                    if (flag == false)
                        base.Dispose(true);
                }
            }
        }

        public vtkTemporalFractal(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing pointer without creating a native object.
        /// </summary>
        public vtkTemporalFractal(global::System.IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void __Register()
        {
        }

        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }

    /// <summary>
    /// Wrapper for a native vtkTemporalInterpolatedVelocityField pointer on vtkFunctionSet. It
    /// forwards data set, interpolation and cache calls, each after converting this object and any
    /// object argument.
    /// </summary>
    public class vtkTemporalInterpolatedVelocityField : vtkFunctionSet
    {
        public string GetClassName()
        {
            unsafe
            {
                global::vtkTemporalInterpolatedVelocityField* pClass = Module1.un((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ie((global::vtkObjectBase*)pClass));
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            }

        }

        public vtkTemporalInterpolatedVelocityField NewInstance()
        {
            unsafe
            {
                global::vtkTemporalInterpolatedVelocityField* pClass = Module1.un((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.uo(pClass));
                return new vtkTemporalInterpolatedVelocityField(__ret, false);
            }

        }

        public static new vtkTemporalInterpolatedVelocityField SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* __o = Module1.hu((global::vtkObjectBase*)o.GetNativePointer().ToPointer());

                if (__o == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.un((global::vtkObjectBase*)__o));
                return new vtkTemporalInterpolatedVelocityField(__ret, false);
            }
        }

        /// <summary>
        /// Copies fieldName into an unmanaged ANSI buffer that lives only for the duration of the
        /// native call. A null fieldName gives IntPtr.Zero from StringToHGlobalAnsi, so the native
        /// side would receive a null pointer.
        /// </summary>
        public void SelectVectors(string fieldName)
        {
            unsafe
            {
                sbyte* native_fieldName = (sbyte*)System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(fieldName).ToPointer();
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.up(pThis, native_fieldName);
                global::System.IntPtr native_fieldName__local = new global::System.IntPtr(native_fieldName);
                // The buffer is released right after the call, so the native side must copy the
                // name if it needs it later.
                System.Runtime.InteropServices.Marshal.FreeHGlobal(native_fieldName__local);
            }
        }

        /// <summary>
        /// dataset is converted before this object, and a null dataset throws
        /// NullReferenceException. I, N, T and staticdataset go to the native call unchanged.
        /// </summary>
        public void SetDataSetAtTime(int I, int N, double T, vtkDataSet dataset, bool staticdataset)
        {
            unsafe
            {
                global::vtkDataSet* __dataset = Module1.ik((global::vtkObjectBase*)dataset.GetNativePointer().ToPointer());

                if (__dataset == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.ut(pThis, I, N, T, __dataset, staticdataset);
            }
        }

        /// <summary>
        /// Forwards with no arguments and returns nothing.
        /// </summary>
        public void ClearCache()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.uw(pThis);
            }
        }

        /// <summary>
        /// Both InterpolatePoint overloads forward to Module1.uz, and C# picks between them by
        /// argument types. An int first argument selects this one, with a single point-data target.
        /// The bool comes back unchanged.
        /// </summary>
        public bool InterpolatePoint(int T, vtkPointData outPD1, int outIndex)
        {
            unsafe
            {
                global::vtkPointData* __outPD1 = Module1.uq((global::vtkObjectBase*)outPD1.GetNativePointer().ToPointer());

                if (__outPD1 == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                return Module1.uz(pThis, T, __outPD1, outIndex);
            }
        }

        /// <summary>
        /// Checks run in order: outPD1, then outPD2, then this object, and the first failure
        /// throws. A null point-data argument raises NullReferenceException at GetNativePointer
        /// before any conversion happens.
        /// </summary>
        public bool InterpolatePoint(vtkPointData outPD1, vtkPointData outPD2, int outIndex)
        {
            unsafe
            {
                global::vtkPointData* __outPD1 = Module1.uq((global::vtkObjectBase*)outPD1.GetNativePointer().ToPointer());

                if (__outPD1 == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::vtkPointData* __outPD2 = Module1.uq((global::vtkObjectBase*)outPD2.GetNativePointer().ToPointer());

                if (__outPD2 == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                return Module1.uz(pThis, __outPD1, __outPD2, outIndex);
            }
        }

        /// <summary>
        /// Forwards with no arguments; nothing comes back to the caller.
        /// </summary>
        public void ShowCacheResults()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.va(pThis);
            }
        }

        /// <summary>
        /// datasetIndex is passed through without range checks, and the native bool is returned as
        /// it is.
        /// </summary>
        public bool IsStatic(int datasetIndex)
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                return Module1.vb(pThis, datasetIndex);
            }
        }

        /// <summary>
        /// Forwards with no arguments and returns nothing.
        /// </summary>
        public void AdvanceOneTimeStep()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalInterpolatedVelocityField* pThis = Module1.un((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.vc(pThis);
            }
        }

        /// <summary>
        /// Creates the native object through Module1.ur. If that or SetNativePointer throws,
        /// base.Dispose(true) runs in finally.
        /// </summary>
        public vtkTemporalInterpolatedVelocityField()
            : base(false)
        {
            unsafe
            {
                bool flag = false;
                try
                {
                    global::System.IntPtr ptr = new global::System.IntPtr(Module1.ur());
                    SetNativePointer(ptr);
                    flag = true;
                }
                finally
                {
                    if (flag == false)
                        base.Dispose(true);
                }
            }
        }

        public vtkTemporalInterpolatedVelocityField(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Wraps a given pointer and does not create a native object.
        /// </summary>
        public vtkTemporalInterpolatedVelocityField(global::System.IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void __Register()
        {
        }

        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }

    /// <summary>
    /// Wrapper for a native vtkTemporalStreamTracer pointer on vtkStreamTracer. It adds
    /// termination-unit setters and source connection calls, all forwarded through Module1.vd.
    /// </summary>
    public class vtkTemporalStreamTracer : vtkStreamTracer
    {
        public string GetClassName()
        {
            unsafe
            {
                global::vtkTemporalStreamTracer* pClass = Module1.vd((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ie((global::vtkObjectBase*)pClass));
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            }
        }

        public vtkTemporalStreamTracer NewInstance()
        {
            unsafe
            {
                global::vtkTemporalStreamTracer* pClass = Module1.vd((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ve(pClass));
                return new vtkTemporalStreamTracer(__ret, false);
            }
        }

        public static new vtkTemporalStreamTracer SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* __o = Module1.hu((global::vtkObjectBase*)o.GetNativePointer().ToPointer());

                if (__o == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.vd((global::vtkObjectBase*)__o));
                return new vtkTemporalStreamTracer(__ret, false);
            }
        }

        /// <summary>
        /// Forwards through Module1.vf with no arguments.
        /// </summary>
        public void SetTerminationTimeUnitToTimeUnit()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalStreamTracer* pThis = Module1.vd((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.vf(pThis);
            }
        }

        /// <summary>
        /// Same shape as the setter above, but forwards through Module1.vg.
        /// </summary>
        public void SetTerminationTimeUnitToStepUnit()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalStreamTracer* pThis = Module1.vd((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.vg(pThis);
            }
        }

        /// <summary>
        /// input is converted before this object, so an invalid input throws first. A null input
        /// raises NullReferenceException at GetNativePointer.
        /// </summary>
        public void AddSourceConnection(vtkAlgorithmOutput input)
        {
            unsafe
            {
                global::vtkAlgorithmOutput* __input = Module1.vi((global::vtkObjectBase*)input.GetNativePointer().ToPointer());

                if (__input == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __this = m_instance;
                global::vtkTemporalStreamTracer* pThis = Module1.vd((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.vk(pThis, __input);
            }
        }

        /// <summary>
        /// Forwards with no arguments; there is no managed-side list of sources to clear alongside
        /// it.
        /// </summary>
        public void RemoveAllSources()
        {
            unsafe
            {
                global::System.IntPtr __this = m_instance;
                global::vtkTemporalStreamTracer* pThis = Module1.vd((global::vtkObjectBase*)__this.ToPointer());

                if (pThis == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                Module1.vl(pThis);
            }
        }

        /// <summary>
        /// Creates the native object through Module1.vj. If either step throws, base.Dispose(true)
        /// runs.
        /// </summary>
        public vtkTemporalStreamTracer()
            : base(false)
        {
            unsafe
            {
                bool flag = false;
                try
                {
                    global::System.IntPtr ptr = new global::System.IntPtr(Module1.vj());
                    SetNativePointer(ptr);
                    flag = true;
                }
                finally
                {
                    if (flag == false)
                        base.Dispose(true);
                }
            }
        }

        public vtkTemporalStreamTracer(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing pointer and does not create a native object.
        /// </summary>
        public vtkTemporalStreamTracer(global::System.IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void __Register()
        {
        }

        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }

    /// <summary>
    /// Wrapper for a native vtkTransmitImageDataPiece pointer on vtkImageAlgorithm. It has only the
    /// common wrapper members, with Module1.vm as its conversion.
    /// </summary>
    public class vtkTransmitImageDataPiece : vtkImageAlgorithm
    {
        public string GetClassName()
        {
            unsafe
            {
                global::vtkTransmitImageDataPiece* pClass = Module1.vm((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ie((global::vtkObjectBase*)pClass));
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            }
        }

        /// <summary>
        /// The pointer from Module1.vn is wrapped with bConst false, without a null test.
        /// </summary>
        public vtkTransmitImageDataPiece NewInstance()
        {
            unsafe
            {
                global::vtkTransmitImageDataPiece* pClass = Module1.vm((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.vn(pClass));
                return new vtkTransmitImageDataPiece(__ret, false);
            }
        }

        public static new vtkTransmitImageDataPiece SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* __o = Module1.hu((global::vtkObjectBase*)o.GetNativePointer().ToPointer());

                if (__o == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.vm((global::vtkObjectBase*)__o));
                return new vtkTransmitImageDataPiece(__ret, false);
            }
        }

        /// <summary>
        /// Creates the native object through Module1.vo. If that or SetNativePointer throws, the
        /// wrapper is disposed in finally.
        /// </summary>
        public vtkTransmitImageDataPiece()
            : base(false)
        {
            unsafe
            {
                bool flag = false;
                try
                {
                    global::System.IntPtr ptr = new global::System.IntPtr(Module1.vo());
                    SetNativePointer(ptr);
                    flag = true;
                }
                finally
                {
                    if (flag == false)
                        base.Dispose(true);
                }
            }
        }

        public vtkTransmitImageDataPiece(bool donothing)
            : base(donothing)
        {
        }

        public vtkTransmitImageDataPiece(global::System.IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void __Register()
        {
        }

        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }

    /// <summary>
    /// Wrapper for a native vtkTransmitPolyDataPiece pointer on vtkPolyDataAlgorithm. It has only
    /// the common wrapper members, with Module1.vp as its conversion.
    /// </summary>
    public class vtkTransmitPolyDataPiece : vtkPolyDataAlgorithm
    {
        public string GetClassName()
        {
            unsafe
            {
                global::vtkTransmitPolyDataPiece* pClass = Module1.vp((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.ie((global::vtkObjectBase*)pClass));
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            }
        }

        /// <summary>
        /// The pointer from Module1.vq is wrapped with bConst false, without a null test.
        /// </summary>
        public vtkTransmitPolyDataPiece NewInstance()
        {
            unsafe
            {
                global::vtkTransmitPolyDataPiece* pClass = Module1.vp((global::vtkObjectBase*)m_instance.ToPointer());

                if (pClass == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.vq(pClass));
                return new vtkTransmitPolyDataPiece(__ret, false);
            }
        }

        public static new vtkTransmitPolyDataPiece SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* __o = Module1.hu((global::vtkObjectBase*)o.GetNativePointer().ToPointer());

                if (__o == null)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                global::System.IntPtr __ret = new System.IntPtr(Module1.vp((global::vtkObjectBase*)__o));
                return new vtkTransmitPolyDataPiece(__ret, false);
            }
        }

        /// <summary>
        /// Creates the native object through Module1.vr. If creation or SetNativePointer throws,
        /// base.Dispose(true) runs before the exception leaves.
        /// </summary>
        public vtkTransmitPolyDataPiece()
            : base(false)
        {
            unsafe
            {
                bool flag = false;
                try
                {
                    global::System.IntPtr ptr = new global::System.IntPtr(Module1.vr());
                    SetNativePointer(ptr);
                    flag = true;
                }
                finally
                {
                    if (flag == false)
                        base.Dispose(true);
                }
            }
        }

        public vtkTransmitPolyDataPiece(bool donothing)
            : base(donothing)
        {
        }

        public vtkTransmitPolyDataPiece(global::System.IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        private void __Register()
        {
        }

        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }
}
