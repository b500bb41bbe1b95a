/*
 * Wraps a native scalar tree object. Each method converts m_instance, or the pointer of the object
 * passed in, through Module1.bze and throws ApplicationException when the checked pointer is null
 * before forwarding to Module1. SafeDownCast first passes the incoming object's pointer through
 * Module1.wj, checks it, and then applies bze. NewInstance and SafeDownCast both wrap their
 * resulting pointers with bConst false. The parameterless constructor creates a native object
 * through Module1.bzg and disposes itself if construction throws.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkSimpleScalarTree : vtkScalarTree {
        
        public unsafe string GetClassName() {
            global::vtkSimpleScalarTree* self;
            IntPtr namePtr;
            sbyte* name;
            IntPtr instance = this.m_instance;
            self = global::Module1.bze(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.vo(((global::vtkObjectBase*)(self)));
            namePtr = new System.IntPtr(((void*)(name)));
            // An IntPtr.Zero name pointer gives null here, not an exception.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        
        public unsafe vtkSimpleScalarTree NewInstance() {
            global::vtkSimpleScalarTree* self;
            IntPtr resultPtr;
            global::vtkSimpleScalarTree* result;
            IntPtr instance = this.m_instance;
            self = global::Module1.bze(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bzf(self);
            resultPtr = new System.IntPtr(((void*)(result)));
            return new vtkSimpleScalarTree(resultPtr, false);
        }
        
        public static unsafe vtkSimpleScalarTree SafeDownCast(vtkObject o) {
            global::vtkObject* obj;
            IntPtr resultPtr;
            global::vtkSimpleScalarTree* result;
            // A null o fails here with NullReferenceException, because nothing checks it before
            // GetNativePointer is called.
            IntPtr instance = o.GetNativePointer();
            obj = global::Module1.wj(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == obj)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bze(((global::vtkObjectBase*)(obj)));
            resultPtr = new System.IntPtr(((void*)(result)));
            // The wrapper is built through the (IntPtr, bool) constructor, so no new native object
            // is created.
            return new vtkSimpleScalarTree(resultPtr, false);
        }
        
        public unsafe vtkSimpleScalarTree() : 
                base(false) {
            bool succeeded = false;
            try {
                // Only the pointer returned by bzg is stored, and SetNativePointer is called after
                // it is obtained.
                IntPtr native = new System.IntPtr(((void*)(global::Module1.bzg())));
                this.SetNativePointer(native);
                succeeded = true;
            }
            finally {
                // If anything above threw, the wrapper is disposed before the exception leaves the
                // constructor.
                if ((succeeded == false)) {
                    this.Dispose(true);
                }
            }
        }
        
        public vtkSimpleScalarTree(bool donothing) : 
                base(donothing) {
        }
        
        public vtkSimpleScalarTree(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        protected override void Dispose(bool disposing) {
            // The finally runs base.Dispose(true) and the method then returns, so a true argument
            // never reaches base.Dispose(false).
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
