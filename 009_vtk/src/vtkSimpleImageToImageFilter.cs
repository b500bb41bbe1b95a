/*
 * Wraps a native image filter object. GetClassName and NewInstance each convert m_instance through
 * Module1.bzc, throw ApplicationException on a null result, and then forward to Module1. The
 * parameterless constructor creates its native object through Module1.wc and disposes itself if
 * that step throws. The (IntPtr, bool) constructor wraps a pointer that already exists, which is
 * how NewInstance returns its result, with bConst false.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkSimpleImageToImageFilter : vtkImageAlgorithm {
        
        public unsafe string GetClassName() {
            global::vtkSimpleImageToImageFilter* self;
            IntPtr namePtr;
            sbyte* name;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzc(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.vo(((global::vtkObjectBase*)(self)));
            namePtr = new System.IntPtr(((void*)(name)));
            // Returns null rather than throwing if the native name pointer is IntPtr.Zero.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        
        public unsafe vtkSimpleImageToImageFilter NewInstance() {
            global::vtkSimpleImageToImageFilter* self;
            IntPtr resultPtr;
            global::vtkSimpleImageToImageFilter* result;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzc(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bzd(self);
            resultPtr = new System.IntPtr(((void*)(result)));
            return new vtkSimpleImageToImageFilter(resultPtr, false);
        }
        
        public unsafe vtkSimpleImageToImageFilter() : 
                base(false) {
            // Stays false if wc or SetNativePointer throws, and that is what triggers the cleanup
            // in finally.
            bool succeeded = false;
            try {
                IntPtr native = new System.IntPtr(((void*)(global::Module1.wc())));
                this.SetNativePointer(native);
                succeeded = true;
            }
            finally {
                if ((succeeded == false)) {
                    // Releases the partly built wrapper; the exception then continues to the
                    // caller.
                    this.Dispose(true);
                }
            }
        }
        
        public vtkSimpleImageToImageFilter(bool donothing) : 
                base(donothing) {
        }
        
        public vtkSimpleImageToImageFilter(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        protected override void Dispose(bool disposing) {
            // base.Dispose(true) runs in finally before the return takes effect, so the false call
            // below happens only for disposing false.
            if ((disposing == true)) {
                try {
                    return;
                }
                finally {
                    base.Dispose(true);
                }
            }
            base.Dispose(false);
        }
    }
}
