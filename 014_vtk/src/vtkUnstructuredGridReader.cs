/*
 * Wraps a native unstructured-grid reader in a managed class whose members forward to native
 * functions on Module1. Each instance method reads m_instance and passes it through Module1.amg to
 * get a pointer typed as the native reader. A zero result throws ApplicationException; otherwise
 * one native call is made. Pointer results are wrapped in new managed objects through their
 * (IntPtr, bool) constructor with false. The parameterless constructor creates and attaches the
 * native object, and Dispose leaves all cleanup to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkUnstructuredGridReader : vtkDataReader {
        /// <summary>
        /// The native call returns an ANSI string pointer, and Marshal.PtrToStringAnsi copies its
        /// characters into a new managed string. A zero pointer would give null rather than an
        /// exception.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkUnstructuredGridReader* tmp0Ptr;
            IntPtr tmp1Ptr;
            sbyte* tmp2Ptr;
            IntPtr tmp3Ptr = m_instance;
            tmp0Ptr = Module1.amg(((global::vtkObjectBase*)tmp3Ptr.ToPointer()));
            // Every wrapper method repeats this guard, so a wrapper whose native object is not of
            // this class fails here with ApplicationException before any native call.
            if ((((nint)tmp0Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp2Ptr = Module1.ma(((global::vtkObjectBase*)tmp0Ptr));
            tmp1Ptr = new IntPtr(tmp2Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp1Ptr);
            return retVal;
        }
        
        /// <summary>
        /// Builds a new managed wrapper around the pointer Module1.amh returns. The result is a
        /// separate wrapper object, not this one.
        /// </summary>
        public unsafe vtkUnstructuredGridReader NewInstance() {
            global::vtkUnstructuredGridReader* tmp8Ptr;
            IntPtr tmp9Ptr;
            global::vtkUnstructuredGridReader* tmp10Ptr;
            IntPtr tmp11Ptr = m_instance;
            tmp8Ptr = Module1.amg(((global::vtkObjectBase*)tmp11Ptr.ToPointer()));
            if ((((nint)tmp8Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp10Ptr = Module1.amh(tmp8Ptr);
            tmp9Ptr = new IntPtr(tmp10Ptr);
            vtkUnstructuredGridReader retVal = new vtkUnstructuredGridReader(tmp9Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// If o is null, GetNativePointer throws NullReferenceException before any native call.
        /// Only the first conversion through Module1.mc is checked for zero; the Module1.amg result
        /// is wrapped as returned.
        /// </summary>
        public static unsafe vtkUnstructuredGridReader SafeDownCast(vtkObject o) {
            IntPtr tmp16Ptr = o.GetNativePointer();
            global::vtkObject* tmp17Ptr = Module1.mc(((global::vtkObjectBase*)tmp16Ptr.ToPointer()));
            if ((((nint)tmp17Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            global::vtkUnstructuredGridReader* tmp18Ptr = Module1.amg(((global::vtkObjectBase*)tmp17Ptr));
            IntPtr tmp19Ptr = new IntPtr(tmp18Ptr);
            vtkUnstructuredGridReader retVal = new vtkUnstructuredGridReader(tmp19Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// idx is passed unchanged to Module1.amk, with no range check here. Each call creates a
        /// new wrapper, even when the native grid is the same one as before.
        /// </summary>
        public unsafe vtkUnstructuredGrid GetOutput(int idx) {
            global::vtkUnstructuredGridReader* tmp24Ptr;
            IntPtr tmp25Ptr;
            global::vtkUnstructuredGrid* tmp26Ptr;
            IntPtr tmp27Ptr = m_instance;
            tmp24Ptr = Module1.amg(((global::vtkObjectBase*)tmp27Ptr.ToPointer()));
            if ((((nint)tmp24Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp26Ptr = Module1.amk(tmp24Ptr, idx);
            tmp25Ptr = new IntPtr(tmp26Ptr);
            vtkUnstructuredGrid retVal = new vtkUnstructuredGrid(tmp25Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// Same as the indexed overload, but it calls the one-argument form of Module1.amk.
        /// </summary>
        public unsafe vtkUnstructuredGrid GetOutput() {
            global::vtkUnstructuredGridReader* tmp36Ptr;
            IntPtr tmp37Ptr;
            global::vtkUnstructuredGrid* tmp38Ptr;
            IntPtr tmp39Ptr = m_instance;
            tmp36Ptr = Module1.amg(((global::vtkObjectBase*)tmp39Ptr.ToPointer()));
            if ((((nint)tmp36Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp38Ptr = Module1.amk(tmp36Ptr);
            tmp37Ptr = new IntPtr(tmp38Ptr);
            vtkUnstructuredGrid retVal = new vtkUnstructuredGrid(tmp37Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// The argument is converted before this reader's own pointer is looked up. A null output
        /// therefore fails at GetNativePointer, and an output of the wrong native type throws
        /// before the reader is touched.
        /// </summary>
        public unsafe void SetOutput(vtkUnstructuredGrid output) {
            global::vtkUnstructuredGridReader* tmp54Ptr;
            global::vtkUnstructuredGrid* tmp55Ptr;
            IntPtr tmp56Ptr;
            IntPtr tmp57Ptr = output.GetNativePointer();
            tmp55Ptr = Module1.ami(((global::vtkObjectBase*)tmp57Ptr.ToPointer()));
            if ((((nint)tmp55Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp56Ptr = m_instance;
            tmp54Ptr = Module1.amg(((global::vtkObjectBase*)tmp56Ptr.ToPointer()));
            if ((((nint)tmp54Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            // Runs only after both conversions have produced non-zero pointers.
            Module1.aml(tmp54Ptr, tmp55Ptr);
        }
        
        /// <summary>
        /// The flag is set only after Module1.amj has returned and SetNativePointer has succeeded.
        /// </summary>
        public unsafe vtkUnstructuredGridReader() : 
                base(false) {
            bool tmp1ByRefTmp = false;
            try {
                IntPtr tmp2Ptr = new IntPtr(Module1.amj());
                SetNativePointer(tmp2Ptr);
                tmp1ByRefTmp = true;
            }
            finally {
                // If either step threw, the flag is still false, so base.Dispose(true) releases
                // what the base constructor set up. The exception then continues to the caller.
                if ((tmp1ByRefTmp == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to the base constructor only; no native object is created here.
        /// </summary>
        public vtkUnstructuredGridReader([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Adopts an existing native pointer instead of creating one; both arguments go straight to
        /// the base constructor.
        /// </summary>
        public vtkUnstructuredGridReader(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DestroyManaged() {
        }
        
        /// <summary>
        /// When disposing is true, the return inside try still runs the finally block, so
        /// base.Dispose(true) is called exactly once. The other path calls base.Dispose(false).
        /// This class releases nothing of its own.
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
