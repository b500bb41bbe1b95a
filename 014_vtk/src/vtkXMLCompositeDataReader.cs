/*
 * Wraps a native XML composite-data reader, giving its class name, a new-instance call and its
 * output as a vtkCompositeDataSet. Each instance method converts m_instance through Module1.anh
 * and throws ApplicationException if the result is zero. Output pointers from Module1.anj are
 * wrapped in new vtkCompositeDataSet objects with bConst false. The parameterless constructor
 * attaches a pointer from Module1.mb, and cleanup is left to the base class in Dispose.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkXMLCompositeDataReader : vtkXMLReader {
        /// <summary>
        /// The returned name is copied out of native memory by Marshal.PtrToStringAnsi, so the
        /// managed string owns its own characters.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkXMLCompositeDataReader* tmp274Ptr;
            IntPtr tmp275Ptr;
            sbyte* tmp276Ptr;
            IntPtr tmp277Ptr = m_instance;
            tmp274Ptr = Module1.anh(((global::vtkObjectBase*)tmp277Ptr.ToPointer()));
            if ((((nint)tmp274Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp276Ptr = Module1.ma(((global::vtkObjectBase*)tmp274Ptr));
            tmp275Ptr = new IntPtr(tmp276Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp275Ptr);
            return retVal;
        }
        
        /// <summary>
        /// Module1.ani's pointer becomes a new vtkXMLCompositeDataReader wrapper, separate from
        /// this instance.
        /// </summary>
        public unsafe vtkXMLCompositeDataReader NewInstance() {
            global::vtkXMLCompositeDataReader* tmp280Ptr;
            IntPtr tmp281Ptr;
            global::vtkXMLCompositeDataReader* tmp282Ptr;
            IntPtr tmp283Ptr = m_instance;
            tmp280Ptr = Module1.anh(((global::vtkObjectBase*)tmp283Ptr.ToPointer()));
            if ((((nint)tmp280Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp282Ptr = Module1.ani(tmp280Ptr);
            tmp281Ptr = new IntPtr(tmp282Ptr);
            vtkXMLCompositeDataReader retVal = new vtkXMLCompositeDataReader(tmp281Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// arg0 is forwarded to Module1.anj unchanged, with no range check. The result is typed as
        /// vtkCompositeDataSet whatever the concrete native type is.
        /// </summary>
        public unsafe vtkCompositeDataSet GetOutput(int arg0) {
            global::vtkXMLCompositeDataReader* tmp316Ptr;
            IntPtr tmp317Ptr;
            global::vtkCompositeDataSet* tmp318Ptr;
            IntPtr tmp319Ptr = m_instance;
            tmp316Ptr = Module1.anh(((global::vtkObjectBase*)tmp319Ptr.ToPointer()));
            if ((((nint)tmp316Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp318Ptr = Module1.anj(tmp316Ptr, arg0);
            tmp317Ptr = new IntPtr(tmp318Ptr);
            vtkCompositeDataSet retVal = new vtkCompositeDataSet(tmp317Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// Calls the one-argument form of Module1.anj; each call creates a new wrapper.
        /// </summary>
        public unsafe vtkCompositeDataSet GetOutput() {
            global::vtkXMLCompositeDataReader* tmp328Ptr;
            IntPtr tmp329Ptr;
            global::vtkCompositeDataSet* tmp330Ptr;
            IntPtr tmp331Ptr = m_instance;
            tmp328Ptr = Module1.anh(((global::vtkObjectBase*)tmp331Ptr.ToPointer()));
            if ((((nint)tmp328Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp330Ptr = Module1.anj(tmp328Ptr);
            tmp329Ptr = new IntPtr(tmp330Ptr);
            vtkCompositeDataSet retVal = new vtkCompositeDataSet(tmp329Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// The flag guards the native setup: it turns true only after SetNativePointer returns.
        /// </summary>
        public unsafe vtkXMLCompositeDataReader() : 
                base(false) {
            bool tmp263ByRefTmp = false;
            try {
                IntPtr tmp264Ptr = new IntPtr(Module1.mb());
                SetNativePointer(tmp264Ptr);
                tmp263ByRefTmp = true;
            }
            finally {
                // A failed setup leaves the flag false, so base.Dispose(true) runs and the
                // exception continues to the caller.
                if ((tmp263ByRefTmp == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkXMLCompositeDataReader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer; bConst is passed to the base constructor.
        /// </summary>
        public vtkXMLCompositeDataReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DestroyManaged() {
        }
        
        /// <summary>
        /// The return inside try does not skip the finally block, so the disposing path always ends
        /// in base.Dispose(true). Otherwise base.Dispose(false) runs.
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
