/*
 * Wraps a native object held in m_instance. Each instance method sends that pointer through
 * Module1.mv and throws ApplicationException when the result is zero. New native objects come from
 * Module1.mx in the parameterless constructor. The IntPtr constructor wraps existing pointers, and
 * NewInstance and SafeDownCast call it with bConst false. Dispose has no cleanup of its own.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkExtractPiece : vtkCompositeDataSetAlgorithm {
        /// <summary>
        /// Returns a managed copy of the Module1.ie string; Marshal.PtrToStringAnsi gives null when
        /// that pointer is zero.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkExtractPiece* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.mv(((global::vtkObjectBase*)(m_instance)));
            // Because a zero result throws here, Module1.ie is never handed a null pointer.
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkExtractPiece NewInstance() {
            global::vtkExtractPiece* tPtr;
            IntPtr intPtr;
            global::vtkExtractPiece* tPtr1;
            tPtr = global::Module1.mv(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.mw's result is wrapped without a zero check, producing a new wrapper each
            // call.
            tPtr1 = global::Module1.mw(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkExtractPiece(intPtr, false);
        }
        
        public static unsafe vtkExtractPiece SafeDownCast(vtkObject o) {
            global::vtkObject* tPtr;
            global::vtkExtractPiece* tPtr1;
            IntPtr intPtr1;
            // A null o throws NullReferenceException at GetNativePointer. The Module1.hu result
            // must be nonzero, and the Module1.mv result is then wrapped unchanged.
            tPtr = global::Module1.hu(((global::vtkObjectBase*)(((vtkObjectBase)(o)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.mv(((global::vtkObjectBase*)(tPtr)));
            intPtr1 = ((IntPtr)(tPtr1));
            return new vtkExtractPiece(intPtr1, false);
        }
        
        public unsafe vtkExtractPiece() : 
                base(false) {
            IntPtr intPtr;
            // If Module1.mx or SetNativePointer throws, this is still false and the finally block
            // disposes the partial object before the exception leaves the constructor.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.mx()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkExtractPiece([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkExtractPiece(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// The empty try means each branch only calls base.Dispose with the same flag.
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
