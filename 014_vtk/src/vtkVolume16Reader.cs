/*
 * Wraps a native 16-bit volume reader and exposes its class name, instance creation, downcasting
 * and byte-order settings. Each instance method converts m_instance through Module1.amq, and a
 * zero pointer throws ApplicationException. After that, one native call is made: five calls on
 * Module1 handle the byte order, whose int value is passed through unchanged. String results are
 * copied with Marshal.PtrToStringAnsi and object results are wrapped in new managed instances. The
 * constructor and Dispose follow the same creation and base-class cleanup steps as the other
 * wrappers.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkVolume16Reader : vtkVolumeReader {
        /// <summary>
        /// The ANSI class name is copied into a new managed string, and a zero pointer would give
        /// null.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkVolume16Reader* tmp88Ptr;
            IntPtr tmp89Ptr;
            sbyte* tmp90Ptr;
            IntPtr tmp91Ptr = m_instance;
            tmp88Ptr = Module1.amq(((global::vtkObjectBase*)tmp91Ptr.ToPointer()));
            if ((((nint)tmp88Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp90Ptr = Module1.ma(((global::vtkObjectBase*)tmp88Ptr));
            tmp89Ptr = new IntPtr(tmp90Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp89Ptr);
            return retVal;
        }
        
        /// <summary>
        /// Module1.amr provides the native pointer, which is wrapped in a new vtkVolume16Reader
        /// with bConst false.
        /// </summary>
        public unsafe vtkVolume16Reader NewInstance() {
            global::vtkVolume16Reader* tmp94Ptr;
            IntPtr tmp95Ptr;
            global::vtkVolume16Reader* tmp96Ptr;
            IntPtr tmp97Ptr = m_instance;
            tmp94Ptr = Module1.amq(((global::vtkObjectBase*)tmp97Ptr.ToPointer()));
            if ((((nint)tmp94Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp96Ptr = Module1.amr(tmp94Ptr);
            tmp95Ptr = new IntPtr(tmp96Ptr);
            vtkVolume16Reader retVal = new vtkVolume16Reader(tmp95Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// The two conversions run in order: Module1.mc, whose zero result throws, and then
        /// Module1.amq, whose result is wrapped without a further check. A null o fails at
        /// GetNativePointer.
        /// </summary>
        public static unsafe vtkVolume16Reader SafeDownCast(vtkObject o) {
            IntPtr tmp102Ptr = o.GetNativePointer();
            global::vtkObject* tmp103Ptr = Module1.mc(((global::vtkObjectBase*)tmp102Ptr.ToPointer()));
            if ((((nint)tmp103Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            global::vtkVolume16Reader* tmp104Ptr = Module1.amq(((global::vtkObjectBase*)tmp103Ptr));
            IntPtr tmp105Ptr = new IntPtr(tmp104Ptr);
            vtkVolume16Reader retVal = new vtkVolume16Reader(tmp105Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// Takes no argument and forwards to Module1.amu. Which byte order gets stored is decided
        /// by the native side.
        /// </summary>
        public unsafe void SetDataByteOrderToBigEndian() {
            global::vtkVolume16Reader* tmp110Ptr;
            IntPtr tmp111Ptr = m_instance;
            tmp110Ptr = Module1.amq(((global::vtkObjectBase*)tmp111Ptr.ToPointer()));
            if ((((nint)tmp110Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            Module1.amu(tmp110Ptr);
        }
        
        /// <summary>
        /// Forwards to Module1.amv. Together with the big-endian setter, this is one of two fixed
        /// ways to set the order without passing a number.
        /// </summary>
        public unsafe void SetDataByteOrderToLittleEndian() {
            global::vtkVolume16Reader* tmp114Ptr;
            IntPtr tmp115Ptr = m_instance;
            tmp114Ptr = Module1.amq(((global::vtkObjectBase*)tmp115Ptr.ToPointer()));
            if ((((nint)tmp114Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            Module1.amv(tmp114Ptr);
        }
        
        /// <summary>
        /// Returns Module1.amw's int unchanged; no mapping to names happens in managed code.
        /// </summary>
        public unsafe int GetDataByteOrder() {
            global::vtkVolume16Reader* tmp118Ptr;
            IntPtr tmp119Ptr = m_instance;
            tmp118Ptr = Module1.amq(((global::vtkObjectBase*)tmp119Ptr.ToPointer()));
            if ((((nint)tmp118Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            int retVal = Module1.amw(tmp118Ptr);
            return retVal;
        }
        
        /// <summary>
        /// arg0 reaches Module1.amx without any range check, so any int is accepted here.
        /// </summary>
        public unsafe void SetDataByteOrder(int arg0) {
            global::vtkVolume16Reader* tmp123Ptr;
            IntPtr tmp124Ptr = m_instance;
            tmp123Ptr = Module1.amq(((global::vtkObjectBase*)tmp124Ptr.ToPointer()));
            if ((((nint)tmp123Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            Module1.amx(tmp123Ptr, arg0);
        }
        
        /// <summary>
        /// The ANSI text from Module1.amy is copied into a managed string. A zero pointer from the
        /// native side would give null.
        /// </summary>
        public unsafe String GetDataByteOrderAsString() {
            global::vtkVolume16Reader* tmp127Ptr;
            IntPtr tmp128Ptr;
            sbyte* tmp129Ptr;
            IntPtr tmp130Ptr = m_instance;
            tmp127Ptr = Module1.amq(((global::vtkObjectBase*)tmp130Ptr.ToPointer()));
            if ((((nint)tmp127Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp129Ptr = Module1.amy(tmp127Ptr);
            tmp128Ptr = new IntPtr(tmp129Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp128Ptr);
            return retVal;
        }
        
        /// <summary>
        /// Module1.amt creates the native object. The flag becomes true only after SetNativePointer
        /// succeeds.
        /// </summary>
        public unsafe vtkVolume16Reader() : 
                base(false) {
            bool tmp45ByRefTmp = false;
            try {
                IntPtr tmp46Ptr = new IntPtr(Module1.amt());
                SetNativePointer(tmp46Ptr);
                tmp45ByRefTmp = true;
            }
            finally {
                // A throw before the flag is set leaves it false, so base.Dispose(true) cleans up
                // the base state and the exception still propagates.
                if ((tmp45ByRefTmp == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkVolume16Reader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Adopts an existing native pointer; both arguments go to the base constructor.
        /// </summary>
        public vtkVolume16Reader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DestroyManaged() {
        }
        
        /// <summary>
        /// The try/finally makes base.Dispose(true) run after the early return. The non-disposing
        /// path calls base.Dispose(false) instead.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    return;
                }
                finally {
                    base.Dispose(true);
                }
            }
            base.Dispose(false);
            return;
        }
    }
}
