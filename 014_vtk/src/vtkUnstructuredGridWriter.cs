/*
 * Wraps a native unstructured-grid writer in a managed class that forwards each member to a native
 * function on Module1. Every instance method passes m_instance through Module1.amm and throws
 * ApplicationException on a zero result before making its one native call. Grid pointers that come
 * back are wrapped as new vtkUnstructuredGrid objects built with false. Construction, the extra
 * constructors and Dispose follow the same pattern as the reader: a native object is made in the
 * parameterless constructor, and all cleanup is left to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkUnstructuredGridWriter : vtkDataWriter {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the native ANSI name into a new managed string, so later
        /// native changes do not affect the returned value.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkUnstructuredGridWriter* tmp32Ptr;
            IntPtr tmp33Ptr;
            sbyte* tmp34Ptr;
            IntPtr tmp35Ptr = m_instance;
            tmp32Ptr = Module1.amm(((global::vtkObjectBase*)tmp35Ptr.ToPointer()));
            if ((((nint)tmp32Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp34Ptr = Module1.ma(((global::vtkObjectBase*)tmp32Ptr));
            tmp33Ptr = new IntPtr(tmp34Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp33Ptr);
            return retVal;
        }
        
        /// <summary>
        /// The pointer from Module1.amn is wrapped in a new vtkUnstructuredGridWriter that is
        /// separate from this instance.
        /// </summary>
        public unsafe vtkUnstructuredGridWriter NewInstance() {
            global::vtkUnstructuredGridWriter* tmp40Ptr;
            IntPtr tmp41Ptr;
            global::vtkUnstructuredGridWriter* tmp42Ptr;
            IntPtr tmp43Ptr = m_instance;
            tmp40Ptr = Module1.amm(((global::vtkObjectBase*)tmp43Ptr.ToPointer()));
            if ((((nint)tmp40Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp42Ptr = Module1.amn(tmp40Ptr);
            tmp41Ptr = new IntPtr(tmp42Ptr);
            vtkUnstructuredGridWriter retVal = new vtkUnstructuredGridWriter(tmp41Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// A null o throws NullReferenceException at GetNativePointer. Only the Module1.mc step is
        /// checked for zero, and the Module1.amm result is wrapped without a check.
        /// </summary>
        public static unsafe vtkUnstructuredGridWriter SafeDownCast(vtkObject o) {
            IntPtr tmp48Ptr = o.GetNativePointer();
            global::vtkObject* tmp49Ptr = Module1.mc(((global::vtkObjectBase*)tmp48Ptr.ToPointer()));
            if ((((nint)tmp49Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            global::vtkUnstructuredGridWriter* tmp50Ptr = Module1.amm(((global::vtkObjectBase*)tmp49Ptr));
            IntPtr tmp51Ptr = new IntPtr(tmp50Ptr);
            vtkUnstructuredGridWriter retVal = new vtkUnstructuredGridWriter(tmp51Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// port is passed to Module1.amp unchanged; this wrapper does not validate it. A new
        /// vtkUnstructuredGrid wrapper is built on every call.
        /// </summary>
        public unsafe vtkUnstructuredGrid GetInput(int port) {
            global::vtkUnstructuredGridWriter* tmp56Ptr;
            IntPtr tmp57Ptr;
            global::vtkUnstructuredGrid* tmp58Ptr;
            IntPtr tmp59Ptr = m_instance;
            tmp56Ptr = Module1.amm(((global::vtkObjectBase*)tmp59Ptr.ToPointer()));
            if ((((nint)tmp56Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp58Ptr = Module1.amp(tmp56Ptr, port);
            tmp57Ptr = new IntPtr(tmp58Ptr);
            vtkUnstructuredGrid retVal = new vtkUnstructuredGrid(tmp57Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// Uses the one-argument form of Module1.amp; otherwise identical to the port overload.
        /// </summary>
        public unsafe vtkUnstructuredGrid GetInput() {
            global::vtkUnstructuredGridWriter* tmp68Ptr;
            IntPtr tmp69Ptr;
            global::vtkUnstructuredGrid* tmp70Ptr;
            IntPtr tmp71Ptr = m_instance;
            tmp68Ptr = Module1.amm(((global::vtkObjectBase*)tmp71Ptr.ToPointer()));
            if ((((nint)tmp68Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp70Ptr = Module1.amp(tmp68Ptr);
            tmp69Ptr = new IntPtr(tmp70Ptr);
            vtkUnstructuredGrid retVal = new vtkUnstructuredGrid(tmp69Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// The flag records whether Module1.amo and SetNativePointer both completed.
        /// </summary>
        public unsafe vtkUnstructuredGridWriter() : 
                base(false) {
            bool tmp31ByRefTmp = false;
            try {
                IntPtr tmp32Ptr = new IntPtr(Module1.amo());
                SetNativePointer(tmp32Ptr);
                tmp31ByRefTmp = true;
            }
            finally {
                // On failure the flag is still false, so base.Dispose(true) runs before the
                // exception reaches the caller.
                if ((tmp31ByRefTmp == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkUnstructuredGridWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps a native pointer that already exists; bConst is kept by the base class.
        /// </summary>
        public vtkUnstructuredGridWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DestroyManaged() {
        }
        
        /// <summary>
        /// On the disposing path, the finally block runs after the return, so base.Dispose(true)
        /// always executes. The finalizer path goes straight to base.Dispose(false).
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
