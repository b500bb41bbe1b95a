/*
 * Wraps a native error metric object with one tunable value, the angle tolerance, which is read
 * and written as a double through Module1. Each method converts m_instance, or the incoming
 * object's pointer, through Module1.bzh and throws ApplicationException when the checked pointer
 * is null before making its native call. The getter and setter keep no managed copy, so each read
 * goes back to the native object. The parameterless constructor creates the native object through
 * Module1.bzj, and NewInstance and SafeDownCast wrap the pointers they get with bConst false.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkSmoothErrorMetric : vtkGenericSubdivisionErrorMetric {
        
        public unsafe string GetClassName() {
            global::vtkSmoothErrorMetric* self;
            IntPtr namePtr;
            sbyte* name;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.vo(((global::vtkObjectBase*)(self)));
            namePtr = new System.IntPtr(((void*)(name)));
            // PtrToStringAnsi reads up to the first zero byte, and it yields null for a zero
            // pointer.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        
        public unsafe vtkSmoothErrorMetric NewInstance() {
            global::vtkSmoothErrorMetric* self;
            IntPtr resultPtr;
            global::vtkSmoothErrorMetric* result;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bzi(self);
            resultPtr = new System.IntPtr(((void*)(result)));
            return new vtkSmoothErrorMetric(resultPtr, false);
        }
        
        /// <summary>
        /// o is dereferenced without a null check, and only the pointer returned by wj is tested
        /// before bzh is applied.
        /// </summary>
        public static unsafe vtkSmoothErrorMetric SafeDownCast(vtkObject o) {
            global::vtkObject* obj;
            IntPtr resultPtr;
            global::vtkSmoothErrorMetric* result;
            IntPtr instance = o.GetNativePointer();
            obj = global::Module1.wj(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == obj)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bzh(((global::vtkObjectBase*)(obj)));
            resultPtr = new System.IntPtr(((void*)(result)));
            return new vtkSmoothErrorMetric(resultPtr, false);
        }
        
        /// <summary>
        /// Each call reads the value through bzk, so a change made by SetAngleTolerance or on the
        /// native side shows up on the next read.
        /// </summary>
        public unsafe double GetAngleTolerance() {
            global::vtkSmoothErrorMetric* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.bzk(self);
        }
        
        /// <summary>
        /// The value is handed to bzl unchanged: the managed side does no range check and no
        /// conversion, so NaN or negative values reach native code as given.
        /// </summary>
        public unsafe void SetAngleTolerance(double value) {
            global::vtkSmoothErrorMetric* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bzl(self, value);
        }
        
        public unsafe vtkSmoothErrorMetric() : 
                base(false) {
            // Set to true only once SetNativePointer has returned, so a failure in bzj or in
            // storing the pointer leaves it false.
            bool succeeded = false;
            try {
                IntPtr native = new System.IntPtr(((void*)(global::Module1.bzj())));
                this.SetNativePointer(native);
                succeeded = true;
            }
            finally {
                if ((succeeded == false)) {
                    // Example: if bzj throws, this Dispose(true) runs and the exception then
                    // propagates, because the try has no catch.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Creates no native object and only passes donothing on to the base.
        /// </summary>
        public vtkSmoothErrorMetric(bool donothing) : 
                base(donothing) {
        }
        
        public vtkSmoothErrorMetric(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Adds no cleanup of its own: disposing true goes to base.Dispose(true) through finally,
        /// and disposing false goes to base.Dispose(false).
        /// </summary>
        protected override void Dispose(bool disposing) {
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
