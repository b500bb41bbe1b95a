/*
 * Wraps a native volume reader, exposing its class name, a way to create a new instance, and
 * construction and disposal. Instance methods pass m_instance through Module1.amz and throw
 * ApplicationException when that gives zero. The parameterless constructor obtains its native
 * pointer from Module1.mb. Dispose calls DestroyManaged before handing off to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkVolumeReader : vtkImageAlgorithm {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the native name into a new managed string.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkVolumeReader* tmp70Ptr;
            IntPtr tmp71Ptr;
            sbyte* tmp72Ptr;
            IntPtr tmp73Ptr = m_instance;
            tmp70Ptr = Module1.amz(((global::vtkObjectBase*)tmp73Ptr.ToPointer()));
            if ((((nint)tmp70Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp72Ptr = Module1.ma(((global::vtkObjectBase*)tmp70Ptr));
            tmp71Ptr = new IntPtr(tmp72Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp71Ptr);
            return retVal;
        }
        
        /// <summary>
        /// The pointer from Module1.ana is wrapped in a new vtkVolumeReader with bConst false.
        /// </summary>
        public unsafe vtkVolumeReader NewInstance() {
            global::vtkVolumeReader* tmp76Ptr;
            IntPtr tmp77Ptr;
            global::vtkVolumeReader* tmp78Ptr;
            IntPtr tmp79Ptr = m_instance;
            tmp76Ptr = Module1.amz(((global::vtkObjectBase*)tmp79Ptr.ToPointer()));
            if ((((nint)tmp76Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp78Ptr = Module1.ana(tmp76Ptr);
            tmp77Ptr = new IntPtr(tmp78Ptr);
            vtkVolumeReader retVal = new vtkVolumeReader(tmp77Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// The flag is set only after the pointer from Module1.mb has been attached by
        /// SetNativePointer.
        /// </summary>
        public unsafe vtkVolumeReader() : 
                base(false) {
            bool tmp65ByRefTmp = false;
            try {
                IntPtr tmp66Ptr = new IntPtr(Module1.mb());
                SetNativePointer(tmp66Ptr);
                tmp65ByRefTmp = true;
            }
            finally {
                // If attaching failed, base.Dispose(true) releases base state before the exception
                // leaves the constructor.
                if ((tmp65ByRefTmp == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkVolumeReader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkVolumeReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DestroyManaged() {
        }
        
        /// <summary>
        /// When disposing is true, DestroyManaged runs first and does nothing, then the finally
        /// block calls base.Dispose(true). If DestroyManaged ever threw, the finally block would
        /// still dispose the base.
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
