/*
 * Wraps a native object whose pointer is kept in m_instance. Each instance method first passes
 * that pointer through Module1.le and throws ApplicationException when the result is zero, and
 * only then calls its own Module1 entry point. The parameterless constructor gets a fresh native
 * object from Module1.lg and stores it with SetNativePointer. The IntPtr constructor wraps a
 * pointer already in hand; NewInstance and SafeDownCast build their results through it with bConst
 * false. Disposal goes straight to the base class, which vtkDistributedStreamTracer extends as
 * vtkPStreamTracer.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkDistributedStreamTracer : vtkPStreamTracer {
        /// <summary>
        /// Copies the name string from Module1.ie into a managed string with
        /// Marshal.PtrToStringAnsi, which yields null if that pointer is zero; no native memory is
        /// released here.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkDistributedStreamTracer* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.le(((global::vtkObjectBase*)(m_instance)));
            // A zero result stops the call here, so Module1.ie never receives a null pointer.
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkDistributedStreamTracer NewInstance() {
            global::vtkDistributedStreamTracer* tPtr;
            IntPtr intPtr;
            global::vtkDistributedStreamTracer* tPtr1;
            tPtr = global::Module1.le(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from Module1.lf is wrapped without a zero check, and each call builds a
            // new managed wrapper.
            tPtr1 = global::Module1.lf(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkDistributedStreamTracer(intPtr, false);
        }
        
        /// <summary>
        /// A null o throws NullReferenceException at GetNativePointer before any native call.
        /// Otherwise the pointer passes through Module1.hu, which is checked for zero, and then
        /// through Module1.le, whose result is wrapped as it is.
        /// </summary>
        public static unsafe vtkDistributedStreamTracer SafeDownCast(vtkObject o) {
            global::vtkObject* tPtr;
            global::vtkDistributedStreamTracer* tPtr1;
            IntPtr intPtr1;
            tPtr = global::Module1.hu(((global::vtkObjectBase*)(((vtkObjectBase)(o)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.le(((global::vtkObjectBase*)(tPtr)));
            intPtr1 = ((IntPtr)(tPtr1));
            return new vtkDistributedStreamTracer(intPtr1, false);
        }
        
        public unsafe vtkDistributedStreamTracer() : 
                base(false) {
            IntPtr intPtr;
            // If Module1.lg or SetNativePointer throws, constructed stays false and the finally
            // block disposes the half-built object before the exception propagates; on success the
            // finally does nothing.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.lg()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkDistributedStreamTracer([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkDistributedStreamTracer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// The try block is empty, so either branch only forwards the same disposing flag to
        /// base.Dispose.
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
