/*
 * Wraps a native object held in m_instance. Each method first sends that pointer through
 * Module1.lu and throws ApplicationException on zero. The parameterless constructor creates the
 * native object with Module1.ly. NewInstance and SafeDownCast wrap pointers through the IntPtr
 * constructor with bConst false. Dispose does no work of its own.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkEnSightWriter : vtkWriter {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the Module1.ie string into managed memory and returns
        /// null for a zero pointer.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkEnSightWriter* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.lu(((global::vtkObjectBase*)(m_instance)));
            // This throw ensures Module1.ie is only reached with a nonzero pointer.
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkEnSightWriter NewInstance() {
            global::vtkEnSightWriter* tPtr;
            IntPtr intPtr;
            global::vtkEnSightWriter* tPtr1;
            tPtr = global::Module1.lu(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.lv's result is not checked for zero; each call returns a new wrapper.
            tPtr1 = global::Module1.lv(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkEnSightWriter(intPtr, false);
        }
        
        public static unsafe vtkEnSightWriter SafeDownCast(vtkObject o) {
            global::vtkObject* tPtr;
            global::vtkEnSightWriter* tPtr1;
            IntPtr intPtr1;
            // If o is null, NullReferenceException comes from GetNativePointer. Only the
            // Module1.hu result is tested for zero; the Module1.lu result is wrapped directly.
            tPtr = global::Module1.hu(((global::vtkObjectBase*)(((vtkObjectBase)(o)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.lu(((global::vtkObjectBase*)(tPtr)));
            intPtr1 = ((IntPtr)(tPtr1));
            return new vtkEnSightWriter(intPtr1, false);
        }
        
        public unsafe vtkEnSightWriter() : 
                base(false) {
            IntPtr intPtr;
            // The finally block disposes the object only when Module1.ly or SetNativePointer threw
            // before this was set to true.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.ly()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkEnSightWriter([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkEnSightWriter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// The try is empty, so disposal is just base.Dispose with the given flag.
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
