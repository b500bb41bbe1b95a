/*
 * Wraps a native tessellator object for managed callers. Every instance holds a native pointer in
 * m_instance, and each method converts that pointer through Module1.bys, throws
 * ApplicationException when the result is null, then forwards its arguments to one Module1
 * function and returns what it gives back. The subdivision settings are read and written only
 * through these native calls, so the managed object keeps no copy of them. Objects come from the
 * parameterless constructor, which creates a new native object, or from NewInstance and
 * SafeDownCast, which wrap a returned pointer through the (IntPtr, bool) constructor with bConst
 * false.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkSimpleCellTessellator : vtkGenericCellTessellator {
        
        public unsafe string GetClassName() {
            global::vtkSimpleCellTessellator* self;
            IntPtr namePtr;
            sbyte* name;
            IntPtr instance = this.m_instance;
            // Each method repeats this conversion on every call instead of caching it, so it works
            // from the current value of m_instance.
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            // A null result ends the call here, so the Module1 call below is never handed a null
            // self.
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.vo(((global::vtkObjectBase*)(self)));
            namePtr = new System.IntPtr(((void*)(name)));
            // PtrToStringAnsi copies the bytes up to the first zero into a managed string, and it
            // yields null instead of throwing if the pointer is IntPtr.Zero.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        
        public unsafe vtkSimpleCellTessellator NewInstance() {
            global::vtkSimpleCellTessellator* self;
            IntPtr resultPtr;
            global::vtkSimpleCellTessellator* result;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.byt(self);
            resultPtr = new System.IntPtr(((void*)(result)));
            // The result is wrapped with bConst false, the same flag SafeDownCast passes.
            return new vtkSimpleCellTessellator(resultPtr, false);
        }
        
        public static unsafe vtkSimpleCellTessellator SafeDownCast(vtkObject o) {
            global::vtkObject* obj;
            IntPtr resultPtr;
            global::vtkSimpleCellTessellator* result;
            // GetNativePointer is called on o directly, so a null argument raises
            // NullReferenceException before any native call is made.
            IntPtr instance = o.GetNativePointer();
            // A null from wj throws ApplicationException, so the conversion through bys below
            // starts only from a non-null pointer.
            obj = global::Module1.wj(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == obj)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bys(((global::vtkObjectBase*)(obj)));
            resultPtr = new System.IntPtr(((void*)(result)));
            return new vtkSimpleCellTessellator(resultPtr, false);
        }
        
        public unsafe void Reset() {
            global::vtkSimpleCellTessellator* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Takes no arguments and returns nothing, so any effect of the reset shows only
            // through later native calls.
            global::Module1.byv(self);
        }
        
        public unsafe int GetFixedSubdivisions() {
            global::vtkSimpleCellTessellator* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.byw(self);
        }
        
        public unsafe int GetMaxSubdivisionLevel() {
            global::vtkSimpleCellTessellator* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.byx(self);
        }
        
        public unsafe int GetMaxAdaptiveSubdivisions() {
            global::vtkSimpleCellTessellator* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.byy(self);
        }
        
        public unsafe void SetFixedSubdivisions(int level) {
            global::vtkSimpleCellTessellator* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.byz(self, level);
        }
        
        public unsafe void SetMaxSubdivisionLevel(int level) {
            global::vtkSimpleCellTessellator* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bza(self, level);
        }
        
        /// <summary>
        /// Sets both levels in one native call, so the caller does not have to choose an order
        /// between SetFixedSubdivisions and SetMaxSubdivisionLevel; no range check is made on the
        /// managed side.
        /// </summary>
        public unsafe void SetSubdivisionLevels(int @fixed, int maxLevel) {
            global::vtkSimpleCellTessellator* self;
            IntPtr instance = this.m_instance;
            self = global::Module1.bys(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((null == self)) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bzb(self, @fixed, maxLevel);
        }
        
        public unsafe vtkSimpleCellTessellator() : 
                base(false) {
            // succeeded becomes true only after SetNativePointer returns, which lets the finally
            // block tell a finished construction from one that threw partway.
            bool succeeded = false;
            try {
                IntPtr native = new System.IntPtr(((void*)(global::Module1.byu())));
                this.SetNativePointer(native);
                succeeded = true;
            }
            finally {
                if ((succeeded == false)) {
                    // Example: if byu throws, SetNativePointer is never reached, Dispose(true)
                    // runs here, and the original exception still reaches the caller because there
                    // is no catch.
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing straight to the base and creates no native object itself.
        /// </summary>
        public vtkSimpleCellTessellator(bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps a native pointer that already exists, without creating one; NewInstance and
        /// SafeDownCast build their results through this overload.
        /// </summary>
        public vtkSimpleCellTessellator(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        protected override void Dispose(bool disposing) {
            // The try holding only a return forces base.Dispose(true) to run through finally
            // before the method exits, so base.Dispose(false) below is reached only when disposing
            // is false.
            if ((disposing == true)) {
                try {
                    return;
                }
                finally {
                    base.Dispose(true);
                }
            }
            // The class declares no fields of its own to release, so this path only hands over to
            // the base with false.
            base.Dispose(false);
        }
    }
}
