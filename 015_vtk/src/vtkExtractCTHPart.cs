/*
 * Wraps a native object held in m_instance and manages named volume arrays, a clip plane and a
 * controller on it. Every instance method sends m_instance through Module1.lz and throws
 * ApplicationException on zero before its native call. The Add methods copy the managed name into
 * an unmanaged ANSI buffer and pass that buffer to Module1. They free the buffer after the call
 * returns. GetNumberOfVolumeArrayNames and GetVolumeArrayName read values back, and the Remove
 * methods take no arguments. The two setters check their argument's pointer before this
 * instance's. BOUNDS is static and touches no instance.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkExtractCTHPart : vtkMultiBlockDataSetAlgorithm {
        /// <summary>
        /// The name comes from Module1.ie and is copied with Marshal.PtrToStringAnsi; a zero
        /// pointer yields null.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkExtractCTHPart* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            // Throwing here keeps every later Module1 call in this class from receiving a null
            // native pointer.
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkExtractCTHPart NewInstance() {
            global::vtkExtractCTHPart* tPtr;
            IntPtr intPtr;
            global::vtkExtractCTHPart* tPtr1;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.ma's pointer is wrapped without a zero check; each call makes a new wrapper
            // with bConst false.
            tPtr1 = global::Module1.ma(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkExtractCTHPart(intPtr, false);
        }
        
        public static unsafe vtkExtractCTHPart SafeDownCast(vtkObject o) {
            global::vtkObject* tPtr;
            global::vtkExtractCTHPart* tPtr1;
            IntPtr intPtr1;
            // A null o throws NullReferenceException at GetNativePointer. A zero Module1.hu result
            // throws ApplicationException, and the Module1.lz result is wrapped as is.
            tPtr = global::Module1.hu(((global::vtkObjectBase*)(((vtkObjectBase)(o)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.lz(((global::vtkObjectBase*)(tPtr)));
            intPtr1 = ((IntPtr)(tPtr1));
            return new vtkExtractCTHPart(intPtr1, false);
        }
        
        /// <summary>
        /// Needs no instance, so there is no m_instance downcast or zero check. Module1.mc's
        /// pointer is wrapped as a new vtkInformationDoubleVectorKey with bConst false on every
        /// call, giving distinct managed objects for the same pointer.
        /// </summary>
        public static unsafe vtkInformationDoubleVectorKey BOUNDS() {
            IntPtr intPtr;
            global::vtkInformationDoubleVectorKey* tPtr;
            tPtr = global::Module1.mc();
            intPtr = ((IntPtr)(tPtr));
            return new vtkInformationDoubleVectorKey(intPtr, false);
        }
        
        /// <summary>
        /// Takes no arguments: after the downcast check it only calls Module1.mf.
        /// RemoveFloatVolumeArrayNames and RemoveUnsignedCharVolumeArrayNames follow the same shape
        /// with mg and mh.
        /// </summary>
        public unsafe void RemoveDoubleVolumeArrayNames() {
            global::vtkExtractCTHPart* tPtr;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mf(tPtr);
        }
        
        public unsafe void RemoveFloatVolumeArrayNames() {
            global::vtkExtractCTHPart* tPtr;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mg(tPtr);
        }
        
        public unsafe void RemoveUnsignedCharVolumeArrayNames() {
            global::vtkExtractCTHPart* tPtr;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mh(tPtr);
        }
        
        /// <summary>
        /// The count comes straight from Module1.mi with no managed adjustment.
        /// </summary>
        public unsafe int GetNumberOfVolumeArrayNames() {
            global::vtkExtractCTHPart* tPtr;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.mi(tPtr);
        }
        
        /// <summary>
        /// idx is passed to Module1.mj without any bounds check here. The returned pointer is
        /// copied to a managed string, and a zero pointer gives null.
        /// </summary>
        public unsafe string GetVolumeArrayName(int idx) {
            global::vtkExtractCTHPart* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.mj(tPtr, idx);
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        /// <summary>
        /// Like the typed Remove methods, this forwards only the instance pointer, here to
        /// Module1.mk.
        /// </summary>
        public unsafe void RemoveAllVolumeArrayNames() {
            global::vtkExtractCTHPart* tPtr;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mk(tPtr);
        }
        
        /// <summary>
        /// The managed name is copied into an unmanaged ANSI buffer that is freed only after
        /// Module1.ml returns. The native side therefore sees a stable null-terminated copy for the
        /// whole call. Characters with no ANSI equivalent may not survive the conversion.
        /// </summary>
        public unsafe void AddDoubleVolumeArrayName(string arrayName) {
            IntPtr intPtr;
            sbyte* ptr;
            global::vtkExtractCTHPart* tPtr;
            IntPtr intPtr1;
            IntPtr intPtr2;
            // The buffer from StringToHGlobalAnsi is independent of arrayName, so later changes to
            // managed strings cannot affect what Module1.ml reads.
            intPtr = Marshal.StringToHGlobalAnsi(arrayName);
            ptr = ((sbyte*)(intPtr));
            intPtr1 = m_instance;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(intPtr1)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ml(tPtr, ptr);
            arrayName.Remove(0, arrayName.Length);
            intPtr2 = ((IntPtr)(ptr));
            arrayName.Insert(0, Marshal.PtrToStringAnsi(intPtr2));
            IntPtr ptr1 = ((IntPtr)(ptr));
            // Releases the buffer with FreeHGlobal, the matching release for StringToHGlobalAnsi;
            // the pointer must not be used after this.
            Marshal.FreeHGlobal(ptr1);
        }
        
        /// <summary>
        /// Uses the same ANSI buffer handling as AddDoubleVolumeArrayName, but hands the buffer to
        /// Module1.mm.
        /// </summary>
        public unsafe void AddFloatVolumeArrayName(string arrayName) {
            IntPtr intPtr;
            sbyte* ptr;
            global::vtkExtractCTHPart* tPtr;
            IntPtr intPtr1;
            IntPtr intPtr2;
            intPtr = Marshal.StringToHGlobalAnsi(arrayName);
            ptr = ((sbyte*)(intPtr));
            intPtr1 = m_instance;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(intPtr1)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mm(tPtr, ptr);
            arrayName.Remove(0, arrayName.Length);
            intPtr2 = ((IntPtr)(ptr));
            arrayName.Insert(0, Marshal.PtrToStringAnsi(intPtr2));
            IntPtr ptr1 = ((IntPtr)(ptr));
            Marshal.FreeHGlobal(ptr1);
        }
        
        /// <summary>
        /// Uses the same buffer handling again, with Module1.mn as the native call.
        /// </summary>
        public unsafe void AddUnsignedCharVolumeArrayName(string arrayName) {
            IntPtr intPtr;
            sbyte* ptr;
            global::vtkExtractCTHPart* tPtr;
            IntPtr intPtr1;
            IntPtr intPtr2;
            intPtr = Marshal.StringToHGlobalAnsi(arrayName);
            ptr = ((sbyte*)(intPtr));
            intPtr1 = m_instance;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(intPtr1)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mn(tPtr, ptr);
            arrayName.Remove(0, arrayName.Length);
            intPtr2 = ((IntPtr)(ptr));
            arrayName.Insert(0, Marshal.PtrToStringAnsi(intPtr2));
            IntPtr ptr1 = ((IntPtr)(ptr));
            Marshal.FreeHGlobal(ptr1);
        }
        
        /// <summary>
        /// Uses the same marshaling as the other Add methods, forwarding the buffer to Module1.mo.
        /// </summary>
        public unsafe void AddVolumeArrayName(string arrayName) {
            IntPtr intPtr;
            sbyte* ptr;
            global::vtkExtractCTHPart* tPtr;
            IntPtr intPtr1;
            IntPtr intPtr2;
            intPtr = Marshal.StringToHGlobalAnsi(arrayName);
            ptr = ((sbyte*)(intPtr));
            intPtr1 = m_instance;
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(intPtr1)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mo(tPtr, ptr);
            arrayName.Remove(0, arrayName.Length);
            intPtr2 = ((IntPtr)(ptr));
            arrayName.Insert(0, Marshal.PtrToStringAnsi(intPtr2));
            IntPtr ptr1 = ((IntPtr)(ptr));
            Marshal.FreeHGlobal(ptr1);
        }
        
        /// <summary>
        /// The plane's pointer goes through Module1.mb and is checked before this instance. A null
        /// clipPlane throws NullReferenceException at GetNativePointer, so null cannot be passed
        /// through to Module1.mp.
        /// </summary>
        public unsafe void SetClipPlane(vtkPlane clipPlane) {
            global::vtkExtractCTHPart* tPtr;
            global::vtkPlane* tPtr1;
            tPtr1 = global::Module1.mb(((global::vtkObjectBase*)(((vtkObjectBase)(clipPlane)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr1) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mp(tPtr, tPtr1);
        }
        
        /// <summary>
        /// The argument passes through Module1.iu and must be nonzero before m_instance is checked.
        /// A null controller fails at GetNativePointer before any native call.
        /// </summary>
        public unsafe void SetController(vtkMultiProcessController controller) {
            global::vtkExtractCTHPart* tPtr;
            global::vtkMultiProcessController* tPtr1;
            tPtr1 = global::Module1.iu(((global::vtkObjectBase*)(((vtkObjectBase)(controller)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr1) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr = global::Module1.lz(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mq(tPtr, tPtr1);
        }
        
        public unsafe vtkExtractCTHPart() : 
                base(false) {
            IntPtr intPtr;
            // If Module1.md or SetNativePointer throws, this remains false and the finally block
            // disposes the partial object before the exception propagates.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.md()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkExtractCTHPart([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkExtractCTHPart(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// No managed cleanup runs here; both branches forward the flag to base.Dispose.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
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
