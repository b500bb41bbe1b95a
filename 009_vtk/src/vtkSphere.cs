/*
 * Wraps a native sphere implicit function object, whose main use here is EvaluateFunction, which
 * passes three coordinates to native code and returns a double. Each method converts m_instance,
 * or the incoming object's pointer, through Module1.bzp, throws ApplicationException on a null
 * result, and then calls one Module1 function. SafeDownCast runs the pointer through Module1.wj
 * before bzp. NewInstance and SafeDownCast wrap their pointers with bConst false. The
 * parameterless constructor creates its native object through Module1.bzs and disposes itself if
 * construction throws.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkSphere : vtkImplicitFunction {
        
        public unsafe string GetClassName() {
            global::vtkSphere* self;
            IntPtr namePtr;
            sbyte* name;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzp(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.vo(((global::vtkObjectBase*)(self)));
            namePtr = new System.IntPtr(((void*)(name)));
            // A zero name pointer gives null, not an exception.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        
        public unsafe vtkSphere NewInstance() {
            global::vtkSphere* self;
            IntPtr resultPtr;
            global::vtkSphere* result;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzp(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bzq(self);
            resultPtr = new System.IntPtr(((void*)(result)));
            return new vtkSphere(resultPtr, false);
        }
        
        public static unsafe vtkSphere SafeDownCast(vtkObject o) {
            global::vtkObject* obj;
            IntPtr resultPtr;
            global::vtkSphere* result;
            // A null o throws NullReferenceException here, before any native call.
            IntPtr instance = o.GetNativePointer();
            obj = global::Module1.wj(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == obj)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bzp(((global::vtkObjectBase*)(obj)));
            resultPtr = new System.IntPtr(((void*)(result)));
            return new vtkSphere(resultPtr, false);
        }
        
        /// <summary>
        /// Takes the point as three separate doubles and returns the result of bzr unchanged;
        /// nothing checks x, y or z, so NaN or infinite inputs go straight to native code.
        /// </summary>
        public unsafe double EvaluateFunction(double x, double y, double z) {
            global::vtkSphere* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bzp(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.bzr(self, x, y, z);
        }
        
        public unsafe vtkSphere() : 
                base(false) {
            bool succeeded = false;
            try {
                // The pointer from bzs is stored only after it has been obtained, so a throw in
                // bzs leaves nothing stored.
                IntPtr native = new System.IntPtr(((void*)(global::Module1.bzs())));
                this.SetNativePointer(native);
                succeeded = true;
            }
            finally {
                if ((succeeded == false)) {
                    // Disposes the partly built wrapper if construction failed; the original
                    // exception still propagates.
                    this.Dispose(true);
                }
            }
        }
        
        public vtkSphere(bool donothing) : 
                base(donothing) {
        }
        
        public vtkSphere(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        protected override void Dispose(bool disposing) {
            // base.Dispose(true) runs through finally before the return, so only disposing false
            // reaches base.Dispose(false) below.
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
