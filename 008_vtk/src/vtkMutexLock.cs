/*
 * Wraps a native mutex lock in a managed class. Lock and Unlock cast the stored pointer m_instance
 * with vtkMutexLockCSharpWrapper.SWIGDowncast, throw ApplicationException on a null result, and
 * then call the native side. No managed record of the lock's state is kept, so matching every Lock
 * with an Unlock rests with the caller. On disposal, Dispose calls the empty
 * SwigDirectorInitialize inside try, with base.Dispose(true) in finally.
 */
namespace vtk {
    
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Its only state is the base-class native pointer, which is cast again on each call.
    /// </summary>
    public  class vtkMutexLock : vtkObject {
        
        // ---------------------------------------------------------------------
        // Method 'GetClassName'
        // ---------------------------------------------------------------------
        
        public unsafe string GetClassName() {
            // The native name pointer is read into a new managed string by Marshal.PtrToStringAnsi
            // after the guard cast.
            unsafe {
                global::vtkMutexLock* tempReturn0;
                global::System.IntPtr tempReturn1;
                sbyte* tempReturn2;
                System.IntPtr mthis0;
                mthis0 = m_instance;
                tempReturn0 = vtkMutexLockCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis0.ToPointer()));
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
        
        public vtkMutexLock NewInstance() {
            // The SWIG_NewInstance result is wrapped with bConst false in a separate managed
            // object.
            unsafe {
                global::vtkMutexLock* mthis0;
                global::vtkMutexLock* tempReturn0;
                global::System.IntPtr tempReturn1;
                vtkMutexLock tempReturn2;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkMutexLockCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn0 = vtkMutexLockCSharpWrapper.SWIG_NewInstance(mthis0);
                tempReturn1 = new global::System.IntPtr(((void*)tempReturn0));
                tempReturn2 = new vtkMutexLock(tempReturn1, false);
                return tempReturn2;
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'SafeDownCast'
        // ---------------------------------------------------------------------
        
        public static vtkMutexLock SafeDownCast(vtkObject o) {
            // A null o throws NullReferenceException at GetNativePointer; a failed cast to
            // vtkObject throws ApplicationException.
            unsafe {
                global::vtkObject* tempReturn0;
                global::vtkMutexLock* tempReturn1;
                global::System.IntPtr tempReturn2;
                vtkMutexLock tempReturn3;
                System.IntPtr temp00;
                temp00 = o.GetNativePointer();
                tempReturn0 = vtkObjectCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)temp00.ToPointer()));
                if ((null == tempReturn0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                tempReturn1 = vtkMutexLockCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)tempReturn0));
                tempReturn2 = new global::System.IntPtr(((void*)tempReturn1));
                tempReturn3 = new vtkMutexLock(tempReturn2, false);
                return tempReturn3;
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'Lock'
        // ---------------------------------------------------------------------
        
        public void Lock() {
            // If the cast throws, SWIG_Lock never runs and no lock is taken.
            unsafe {
                global::vtkMutexLock* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkMutexLockCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkMutexLockCSharpWrapper.SWIG_Lock(mthis0);
            }
        }
        
        // ---------------------------------------------------------------------
        // Method 'Unlock'
        // ---------------------------------------------------------------------
        
        public void Unlock() {
            // A failed cast here skips SWIG_Unlock, so a lock taken earlier stays held even when
            // this call sits in a finally block.
            unsafe {
                global::vtkMutexLock* mthis0;
                System.IntPtr mthis1;
                mthis1 = m_instance;
                mthis0 = vtkMutexLockCSharpWrapper.SWIGDowncast(((global::vtkObjectBase*)mthis1.ToPointer()));
                if ((null == mthis0)) {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkMutexLockCSharpWrapper.SWIG_Unlock(mthis0);
            }
        }
        
        /// <summary>
        /// memOwn is set only after SWIG_new_vtkMutexLock returns and SetNativePointer stores the
        /// pointer; any exception before that leads to base.Dispose(true) in the finally block.
        /// </summary>
        public vtkMutexLock() : 
                base(false) {
            bool memOwn = false;
            try {
                unsafe {
                    global::vtkMutexLock* tempReturn0;
                    global::System.IntPtr tempReturn1;
                    tempReturn0 = vtkMutexLockCSharpWrapper.SWIG_new_vtkMutexLock();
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
        /// Passes donothing to the base and creates no native object here.
        /// </summary>
        public vtkMutexLock([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast use this constructor with
        /// bConst false.
        /// </summary>
        public vtkMutexLock(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Has no body, so the call to it from Dispose does nothing.
        /// </summary>
        private void SwigDirectorInitialize() {
        }
        
        /// <summary>
        /// With disposing true, the try/finally makes base.Dispose(true) run even if the call in
        /// try throws; with disposing false the call is skipped and base.Dispose(false) runs
        /// directly.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    SwigDirectorInitialize();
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
