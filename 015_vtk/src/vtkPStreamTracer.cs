/*
 * Wraps a native object held in m_instance and serves as the base for vtkDistributedStreamTracer.
 * Each instance method sends m_instance through Module1.st and throws ApplicationException on
 * zero. The parameterless constructor creates the native object with Module1.sv. This class has no
 * SafeDownCast of its own. Dispose runs DisposeManaged and then the base class disposal.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkPStreamTracer : vtkStreamTracer {
        /// <summary>
        /// Module1.ie's pointer is copied into a managed string; a zero pointer gives null.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkPStreamTracer* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.st(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkPStreamTracer NewInstance() {
            global::vtkPStreamTracer* tPtr;
            IntPtr intPtr;
            global::vtkPStreamTracer* tPtr1;
            tPtr = global::Module1.st(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.su's result is wrapped with bConst false and no zero check, as a new object
            // each call.
            tPtr1 = global::Module1.su(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkPStreamTracer(intPtr, false);
        }
        
        public unsafe vtkPStreamTracer() : 
                base(false) {
            IntPtr intPtr;
            // The flag guards the finally block: the object is disposed only if Module1.sv or
            // SetNativePointer threw.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.sv()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkPStreamTracer([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkPStreamTracer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// When disposing is true, base.Dispose(true) sits in the finally block, so it still runs
        /// if DisposeManaged throws. Finalizer-style calls with false skip DisposeManaged entirely.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    DisposeManaged();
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
