/*
 * Wraps a native object held in m_instance. Every instance method sends that pointer through
 * Module1.lh and throws ApplicationException on a zero result before calling into Module1. New
 * native objects come from Module1.lj in the parameterless constructor. Existing pointers are
 * wrapped by the IntPtr constructor, which NewInstance and SafeDownCast use with bConst false.
 * Dispose has no cleanup of its own and passes the flag to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkDummyCommunicator : vtkCommunicator {
        /// <summary>
        /// The ANSI name pointer from Module1.ie becomes a managed copy; a zero pointer gives null
        /// rather than an exception.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkDummyCommunicator* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.lh(((global::vtkObjectBase*)(m_instance)));
            // Throwing on zero means no later Module1 call ever sees a null native pointer from
            // this wrapper.
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkDummyCommunicator NewInstance() {
            global::vtkDummyCommunicator* tPtr;
            IntPtr intPtr;
            global::vtkDummyCommunicator* tPtr1;
            tPtr = global::Module1.lh(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.li's result is not checked for zero; each call returns a distinct wrapper
            // with bConst false.
            tPtr1 = global::Module1.li(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkDummyCommunicator(intPtr, false);
        }
        
        public static unsafe vtkDummyCommunicator SafeDownCast(vtkObject o) {
            global::vtkObject* tPtr;
            global::vtkDummyCommunicator* tPtr1;
            IntPtr intPtr1;
            // A null o fails with NullReferenceException at GetNativePointer. The Module1.hu
            // result must be nonzero; the Module1.lh result is then wrapped directly.
            tPtr = global::Module1.hu(((global::vtkObjectBase*)(((vtkObjectBase)(o)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.lh(((global::vtkObjectBase*)(tPtr)));
            intPtr1 = ((IntPtr)(tPtr1));
            return new vtkDummyCommunicator(intPtr1, false);
        }
        
        public unsafe vtkDummyCommunicator() : 
                base(false) {
            IntPtr intPtr;
            // The flag records whether Module1.lj and SetNativePointer both finished; if either
            // throws, the finally block disposes the partial object and the exception continues
            // upward.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.lj()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkDummyCommunicator([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkDummyCommunicator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// Both branches reduce to base.Dispose with the incoming flag, since the try block holds
        /// no work.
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
