/*
 * Wraps a native object held in m_instance. Each method sends that pointer through Module1.lk,
 * refuses a zero result with ApplicationException, and then forwards to a Module1 entry point.
 * Results come back either as a managed string, a plain int or a new wrapper. The parameterless
 * constructor creates its native object through Module1.ln. NewInstance and SafeDownCast wrap
 * pointers through the IntPtr constructor with bConst false. Dispose leaves all release work to
 * the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkDummyController : vtkMultiProcessController {
        /// <summary>
        /// The returned text is a managed copy made by Marshal.PtrToStringAnsi from the Module1.ie
        /// pointer; a zero pointer gives null.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkDummyController* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.lk(((global::vtkObjectBase*)(m_instance)));
            // This guard runs before every native call in the class, so a failed downcast surfaces
            // as ApplicationException rather than a native fault.
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkDummyController NewInstance() {
            global::vtkDummyController* tPtr;
            IntPtr intPtr;
            global::vtkDummyController* tPtr1;
            tPtr = global::Module1.lk(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // No zero check is made on Module1.ll's result; a new wrapper with bConst false is
            // returned on every call.
            tPtr1 = global::Module1.ll(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkDummyController(intPtr, false);
        }
        
        public static unsafe vtkDummyController SafeDownCast(vtkObject o) {
            global::vtkObject* tPtr;
            global::vtkDummyController* tPtr1;
            IntPtr intPtr1;
            // With a null o, NullReferenceException is raised at GetNativePointer. Only the
            // Module1.hu step is checked for zero before the Module1.lk result is wrapped.
            tPtr = global::Module1.hu(((global::vtkObjectBase*)(((vtkObjectBase)(o)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.lk(((global::vtkObjectBase*)(tPtr)));
            intPtr1 = ((IntPtr)(tPtr1));
            return new vtkDummyController(intPtr1, false);
        }
        
        /// <summary>
        /// Returns Module1.lm's int unchanged; the managed side applies no range or sign check.
        /// </summary>
        public unsafe int GetLocalProcessId() {
            global::vtkDummyController* tPtr;
            tPtr = global::Module1.lk(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.lm(tPtr);
        }
        
        public unsafe vtkDummyController() : 
                base(false) {
            IntPtr intPtr;
            // Stays false if Module1.ln or SetNativePointer throws, in which case the finally
            // block disposes the object before the exception escapes the constructor.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.ln()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkDummyController([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkDummyController(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// The empty try leaves base.Dispose as the only step, called with the same flag in both
        /// branches.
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
