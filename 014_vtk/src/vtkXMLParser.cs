/*
 * Wraps a native XML parser, exposing its class name, new-instance creation, downcasting and two
 * int-based position calls. Instance methods convert m_instance through Module1.ase and throw
 * ApplicationException on a zero pointer. SafeDownCast here returns null when the class-specific
 * conversion yields zero, unlike the other SafeDownCast methods shown, which wrap the result
 * unchecked. Construction attaches a pointer from Module1.asg, and Dispose calls DestroyManaged
 * before handing off to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkXMLParser : vtkObject {
        /// <summary>
        /// The ANSI class name is copied into a new managed string by Marshal.PtrToStringAnsi.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkXMLParser* tmp386Ptr;
            IntPtr tmp387Ptr;
            sbyte* tmp388Ptr;
            IntPtr tmp389Ptr = m_instance;
            tmp386Ptr = Module1.ase(((global::vtkObjectBase*)tmp389Ptr.ToPointer()));
            if ((((nint)tmp386Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp388Ptr = Module1.ma(((global::vtkObjectBase*)tmp386Ptr));
            tmp387Ptr = new IntPtr(tmp388Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp387Ptr);
            return retVal;
        }
        
        /// <summary>
        /// Module1.asf's pointer is wrapped in a new vtkXMLParser, separate from this one.
        /// </summary>
        public unsafe vtkXMLParser NewInstance() {
            global::vtkXMLParser* tmp392Ptr;
            IntPtr tmp393Ptr;
            global::vtkXMLParser* tmp394Ptr;
            IntPtr tmp395Ptr = m_instance;
            tmp392Ptr = Module1.ase(((global::vtkObjectBase*)tmp395Ptr.ToPointer()));
            if ((((nint)tmp392Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp394Ptr = Module1.asf(tmp392Ptr);
            tmp393Ptr = new IntPtr(tmp394Ptr);
            vtkXMLParser retVal = new vtkXMLParser(tmp393Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// A null o throws at GetNativePointer, and a zero from Module1.mc throws
        /// ApplicationException.
        /// </summary>
        public static unsafe vtkXMLParser SafeDownCast(vtkObject o) {
            IntPtr tmp400Ptr = o.GetNativePointer();
            global::vtkObject* tmp401Ptr = Module1.mc(((global::vtkObjectBase*)tmp400Ptr.ToPointer()));
            if ((((nint)tmp401Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            global::vtkXMLParser* tmp402Ptr = Module1.ase(((global::vtkObjectBase*)tmp401Ptr));
            // This second check turns a failed Module1.ase conversion into a null return instead
            // of an exception, so callers must test the result for null.
            if ((((nint)tmp402Ptr) == 0)) {
                return null;
            }
            IntPtr tmp403Ptr = new IntPtr(tmp402Ptr);
            vtkXMLParser retVal = new vtkXMLParser(tmp403Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// Returns the int from Module1.ash unchanged.
        /// </summary>
        public unsafe int TellG() {
            global::vtkXMLParser* tmp408Ptr;
            IntPtr tmp409Ptr = m_instance;
            tmp408Ptr = Module1.ase(((global::vtkObjectBase*)tmp409Ptr.ToPointer()));
            if ((((nint)tmp408Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            int retVal = Module1.ash(tmp408Ptr);
            return retVal;
        }
        
        /// <summary>
        /// position is passed to Module1.asi without a range check.
        /// </summary>
        public unsafe void SeekG(int position) {
            global::vtkXMLParser* tmp412Ptr;
            IntPtr tmp413Ptr = m_instance;
            tmp412Ptr = Module1.ase(((global::vtkObjectBase*)tmp413Ptr.ToPointer()));
            if ((((nint)tmp412Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            Module1.asi(tmp412Ptr, position);
        }
        
        /// <summary>
        /// The flag turns true only after Module1.asg's pointer has been attached.
        /// </summary>
        public unsafe vtkXMLParser() : 
                base(false) {
            bool tmp381ByRefTmp = false;
            try {
                IntPtr tmp382Ptr = new IntPtr(Module1.asg());
                SetNativePointer(tmp382Ptr);
                tmp381ByRefTmp = true;
            }
            finally {
                // A throw during setup leaves the flag false, so base.Dispose(true) runs and the
                // exception still propagates.
                if ((tmp381ByRefTmp == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkXMLParser([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkXMLParser(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DestroyManaged() {
        }
        
        /// <summary>
        /// On the disposing path the empty DestroyManaged runs first, and then the finally block
        /// calls base.Dispose(true) even if it threw. The finalizer path calls only
        /// base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    DestroyManaged();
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
