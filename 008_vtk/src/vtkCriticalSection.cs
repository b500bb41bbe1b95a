/*
 * Exposes a native critical-section object through a managed class. Lock and Unlock each cast the
 * stored pointer m_instance with vtkCriticalSectionCSharpWrapper.SWIGDowncast, throw
 * ApplicationException on a null result, and then make the native call. The managed side keeps no
 * record of whether the lock is held, so pairing each Lock with an Unlock is left to the caller.
 * GetClassName, NewInstance and SafeDownCast follow the same cast-then-call path, and the default
 * constructor creates the native object.
 */
namespace vtk {
    
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Holds no state of its own beyond the base-class native pointer, which is cast again on every
    /// call.
    /// </summary>
    public  class vtkCriticalSection : vtkObject {
        
        // ---------------------------------------------------------------------
        // Method 'GetClassName'
        // ---------------------------------------------------------------------
        
        public unsafe string GetClassName() {
            // Reads the native name pointer with Marshal.PtrToStringAnsi, which copies it into a
            // new managed string; the cast above acts only as a guard.
            unsafe {
                global::vtkCriticalSection* tempReturn0;
                global::System.IntPtr tempReturn1;
                sbyte* tempReturn2;
                System.IntPtr mthis0;
                mthis0 = m_instance;
                tempReturn0 = vtkCriticalSectionCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis0.ToPointer()));
                if ((null == tempReturn0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn2 = vtkObjectBaseCSharpWrapper.SWIG_GetClassName(((global::vtkObjectBase*)tempReturn0));
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn2));
                return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'NewInstance'
        // ---------------------------------------------------------------------
        
        public vtkCriticalSection NewInstance() {
            // The pointer returned by SWIG_NewInstance is wrapped with bConst false in a separate
            // managed object, not in this one.
            unsafe {
                global::vtkCriticalSection* mthis0;
                global::vtkCriticalSection* tempReturn0;
                global::System.IntPtr tempReturn1;
                vtkCriticalSection tempReturn2;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkCriticalSectionCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn0 = vtkCriticalSectionCSharpWrapper.SWIG_NewInstance(mthis0);
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                tempReturn2 = new vtkCriticalSection(tempReturn1, false);
                return tempReturn2;
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'SafeDownCast'
        // ---------------------------------------------------------------------
        
        public static vtkCriticalSection SafeDownCast(vtkObject o) {
            // A null o throws NullReferenceException at GetNativePointer; otherwise the pointer is
            // cast to vtkObject, which throws on failure, and then to this class.
            unsafe {
                global::vtkObject* tempReturn0;
                global::vtkCriticalSection* tempReturn1;
                global::System.IntPtr tempReturn2;
                vtkCriticalSection tempReturn3;
                System.IntPtr temp00;
                temp00 = o.GetNativePointer();
                tempReturn0 = vtkObjectCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)temp00.ToPointer()));
                if ((null == tempReturn0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn1 = vtkCriticalSectionCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)tempReturn0));
                tempReturn2 = new global::System.IntPtr(((void*)tempReturn1));
                tempReturn3 = new vtkCriticalSection(tempReturn2, false);
                return tempReturn3;
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'Lock'
        // ---------------------------------------------------------------------
        
        public void Lock() {
            // Goes straight to SWIG_Lock with no managed bookkeeping; if the downcast throws, the
            // native lock is never taken.
            unsafe {
                global::vtkCriticalSection* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkCriticalSectionCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkCriticalSectionCSharpWrapper.SWIG_Lock(mthis0);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'Unlock'
        // ---------------------------------------------------------------------
        
        public void Unlock() {
            // If the downcast throws here, SWIG_Unlock is not reached and a lock taken earlier
            // stays held, even when Unlock sits in a finally block.
            unsafe {
                global::vtkCriticalSection* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkCriticalSectionCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkCriticalSectionCSharpWrapper.SWIG_Unlock(mthis0);
            }
        }
        
        /// <summary>
        /// memOwn turns true only once the native object exists and its pointer is stored; any
        /// exception before that makes the finally block run base.Dispose(true).
        /// </summary>
        public vtkCriticalSection() : 
                base(false) {
            bool memOwn = false;
            try {
                unsafe {
                    global::vtkCriticalSection* tempReturn0;
                    global::System.IntPtr tempReturn1;
                    tempReturn0 = vtkCriticalSectionCSharpWrapper.SWIG_new_vtkCriticalSection();
                    tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                    SetNativePointer(tempReturn1);
                }
                memOwn = true;
            }
            finally {
                if ((memOwn == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing to the base and creates nothing here.
        /// </summary>
        public vtkCriticalSection([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast use this constructor with
        /// bConst false.
        /// </summary>
        public vtkCriticalSection(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void SwigDirectorInitialize() {
        }
        
        /// <summary>
        /// Each branch forwards the same disposing value to the base unchanged.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                base.Dispose(true);
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
