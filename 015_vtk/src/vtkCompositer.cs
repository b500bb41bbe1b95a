/*
 * Wraps a native compositer object and exposes native helpers that delete a data array and resize
 * float and unsigned-char arrays. Instance methods downcast the held pointer and throw
 * ApplicationException on failure. The static helpers do the same for their array arguments, then
 * forward to Module1 without touching any compositer instance.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkCompositer : vtk.vtkObject {
        
        /// <summary>
        /// The name comes from the native object through the base-class entry point; the returned
        /// characters are copied, not freed.
        /// </summary>
        public unsafe string GetClassName() {
            void* tempthis = Module1.vtkCompositerCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* sbyteresult = Module1.vtkObjectBaseCSGetClassName(tempthis);
            IntPtr tempreturn = new IntPtr(((void*)(sbyteresult)));
            return Marshal.PtrToStringAnsi(tempreturn);
        }
        
        public unsafe vtk.vtkCompositer NewInstance() {
            void* tempthis = Module1.vtkCompositerCSSafeDownCast(m_instance.ToPointer());
            if ((tempthis == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempreturn = Module1.vtkCompositerCSNewInstance(tempthis);
            IntPtr ret = new IntPtr(((void*)(tempreturn)));
            // Wrapped with false as the second constructor argument and without a zero check.
            return new vtk.vtkCompositer(ret, false);
        }
        
        /// <summary>
        /// Uses two downcasts. The argument must first pass as a native vtkObject, or this throws.
        /// The compositer downcast that follows is not checked, so its result, zero included, is
        /// wrapped as returned.
        /// </summary>
        public static unsafe vtk.vtkCompositer SafeDownCast(vtk.vtkObject o) {
            void* tempo = Module1.vtkObjectCSSafeDownCast(((vtk.vtkObjectBase)(o)).GetNativePointer().ToPointer());
            if ((tempo == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            void* tempreturn = Module1.vtkCompositerCSSafeDownCast(tempo);
            IntPtr ret = new IntPtr(((void*)(tempreturn)));
            return new vtk.vtkCompositer(ret, false);
        }
        
        /// <summary>
        /// Static: the array's native object goes to the native delete helper, while the managed
        /// wrapper da itself is left unchanged here.
        /// </summary>
        public static unsafe void DeleteArray(vtk.vtkDataArray da) {
            void* tempda = Module1.vtkDataArrayCSSafeDownCast(((vtk.vtkObjectBase)(da)).GetNativePointer().ToPointer());
            if ((tempda == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCompositerCSDeleteArray(tempda);
        }
        
        /// <summary>
        /// numComp and size are passed through unchecked. The two resize helpers differ only in the
        /// array type they downcast to.
        /// </summary>
        public static unsafe void ResizeFloatArray(vtk.vtkFloatArray fa, int numComp, int size) {
            void* tempfa = Module1.vtkFloatArrayCSSafeDownCast(((vtk.vtkObjectBase)(fa)).GetNativePointer().ToPointer());
            if ((tempfa == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCompositerCSResizeFloatArray(tempfa, numComp, size);
        }
        
        public static unsafe void ResizeUnsignedCharArray(vtk.vtkUnsignedCharArray uca, int numComp, int size) {
            void* tempuca = Module1.vtkUnsignedCharArrayCSSafeDownCast(((vtk.vtkObjectBase)(uca)).GetNativePointer().ToPointer());
            if ((tempuca == null)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkCompositerCSResizeUnsignedCharArray(tempuca, numComp, size);
        }
        
        /// <summary>
        /// Same creation pattern as the communicator: the finally block disposes the half-built
        /// wrapper if vtkCompositerCSNew or SetNativePointer throws.
        /// </summary>
        public unsafe vtkCompositer() : 
                base(false) {
            bool mustDelete = true;
            try {
                IntPtr ret = new IntPtr(((void*)(Module1.vtkCompositerCSNew())));
                base.SetNativePointer(ret);
                mustDelete = false;
            }
            finally {
                if ((mustDelete == true)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkCompositer([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing pointer; no type check happens until an instance method downcasts it.
        /// </summary>
        public vtkCompositer(IntPtr native, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void InitializeManagedtovtkCompositer() {
        }
        
        /// <summary>
        /// 
        ///             Perform clean-up that may be necessary for an explicit call
        ///             of Dispose() (may have no effect in some cases).
        ///         
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            // The empty try only ensures base.Dispose(true) runs; there is no compositer-specific
            // cleanup.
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
