/*
 * Wraps a native object held in m_instance and exposes a schedule setup and a socket controller
 * property. Every method sends m_instance through Module1.lo and throws ApplicationException when
 * that gives zero. After that check the method forwards its arguments to one Module1 entry point.
 * SetSocketController checks its argument's pointer before its own, and GetSocketController hands
 * back a fresh vtkSocketController wrapper on each call. The parameterless constructor gets its
 * native object from Module1.lr. Dispose forwards directly to the base class.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkDuplicatePolyData : vtkPolyDataAlgorithm {
        /// <summary>
        /// Module1.ie's pointer is copied to a managed string; Marshal.PtrToStringAnsi returns null
        /// for a zero pointer.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkDuplicatePolyData* tPtr;
            IntPtr intPtr;
            sbyte* ptr;
            tPtr = global::Module1.lo(((global::vtkObjectBase*)(m_instance)));
            // No Module1 call after this line can receive a null pointer, because a zero result
            // throws first.
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            ptr = global::Module1.ie(((global::vtkObjectBase*)(tPtr)));
            intPtr = ((IntPtr)(ptr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        
        public unsafe vtkDuplicatePolyData NewInstance() {
            global::vtkDuplicatePolyData* tPtr;
            IntPtr intPtr;
            global::vtkDuplicatePolyData* tPtr1;
            tPtr = global::Module1.lo(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The Module1.lp result is wrapped unchecked as a new object with bConst false.
            tPtr1 = global::Module1.lp(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkDuplicatePolyData(intPtr, false);
        }
        
        public static unsafe vtkDuplicatePolyData SafeDownCast(vtkObject o) {
            global::vtkObject* tPtr;
            global::vtkDuplicatePolyData* tPtr1;
            IntPtr intPtr1;
            // A null o throws NullReferenceException at GetNativePointer; a zero Module1.hu result
            // throws ApplicationException; the Module1.lo result is wrapped as returned.
            tPtr = global::Module1.hu(((global::vtkObjectBase*)(((vtkObjectBase)(o)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.lo(((global::vtkObjectBase*)(tPtr)));
            intPtr1 = ((IntPtr)(tPtr1));
            return new vtkDuplicatePolyData(intPtr1, false);
        }
        
        /// <summary>
        /// numProcs reaches Module1.ls exactly as given, so zero or negative counts are not
        /// filtered on the managed side.
        /// </summary>
        public unsafe void InitializeSchedule(int numProcs) {
            global::vtkDuplicatePolyData* tPtr;
            tPtr = global::Module1.lo(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ls(tPtr, numProcs);
        }
        
        /// <summary>
        /// Each call builds a new vtkSocketController around Module1.lq's pointer with bConst
        /// false, without a zero check. Two calls therefore give two distinct managed objects even
        /// when the native pointer is the same.
        /// </summary>
        public unsafe vtkSocketController GetSocketController() {
            global::vtkDuplicatePolyData* tPtr;
            IntPtr intPtr;
            global::vtkSocketController* tPtr1;
            tPtr = global::Module1.lo(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr1 = global::Module1.lq(tPtr);
            intPtr = ((IntPtr)(tPtr1));
            return new vtkSocketController(intPtr, false);
        }
        
        /// <summary>
        /// The controller is checked before this instance, so a bad argument is reported even if
        /// m_instance is fine. A null controller throws NullReferenceException at GetNativePointer,
        /// so null cannot be passed through this method.
        /// </summary>
        public unsafe void SetSocketController(vtkSocketController controller) {
            global::vtkDuplicatePolyData* tPtr;
            global::vtkSocketController* tPtr1;
            tPtr1 = global::Module1.iv(((global::vtkObjectBase*)(((vtkObjectBase)(controller)).
                                GetNativePointer())));
            if ((((IntPtr)tPtr1) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tPtr = global::Module1.lo(((global::vtkObjectBase*)(m_instance)));
            if ((((IntPtr)tPtr) == IntPtr.Zero)) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.lt(tPtr, tPtr1);
        }
        
        public unsafe vtkDuplicatePolyData() : 
                base(false) {
            IntPtr intPtr;
            // If Module1.lr or SetNativePointer throws, this stays false and the finally block
            // disposes the partly built object before rethrowing.
            System.Boolean constructed = false;
            try {
                intPtr = ((IntPtr)(global::Module1.lr()));
                SetNativePointer(intPtr);
                constructed = true;
            }
            finally {
                if ((constructed == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkDuplicatePolyData([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        public vtkDuplicatePolyData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DisposeManaged() {
        }
        
        /// <summary>
        /// With nothing in the try block, both paths just pass the disposing flag on to
        /// base.Dispose.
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
