/*
 * Lets managed code drive a native coincident-points object that derives directly from vtkObject.
 * Each instance method downcasts m_instance through Module1.vtkCoincidentPoints_Down, throws
 * ApplicationException if that fails, and then forwards to a native entry point. InitTraversal,
 * GetNextCoincidentPointIds and RemoveNonCoincidentPoints take no managed state: the class
 * declares no fields, so any position or contents they share are held by the native object behind
 * m_instance. Returned native objects are wrapped in new managed instances with false as the
 * second constructor argument.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkCoincidentPoints : vtkObject
    {
        public new string GetClassName()
        {
            IntPtr GCHandle;
            IntPtr temp571;
            
            unsafe {
                Module1.vtkCoincidentPoints* TempPtr;
                sbyte* ReturnCharPtr;
            
                TempPtr = Module1.vtkCoincidentPoints_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The typed pointer is widened to vtkObjectBase* for the native class-name call.
                ReturnCharPtr = Module1.vtkCoincidentPoints_GetClassName_73(((Module1.vtkObjectBase*)TempPtr));
                temp571 = (System.IntPtr)ReturnCharPtr;
                GCHandle = (temp571);
            }
            // A zero address gives null; otherwise the ANSI text is copied into a new managed
            // string.
            return Marshal.PtrToStringAnsi(GCHandle);
        }
        
        public vtkCoincidentPoints NewInstance()
        {
            IntPtr GCHandle;
            IntPtr temp572;
            
            unsafe {
                Module1.vtkCoincidentPoints* vtkCoincidentPointsPtr;
                Module1.vtkCoincidentPoints* TempPtr;
            
                vtkCoincidentPointsPtr = Module1.vtkCoincidentPoints_Down(m_instance.ToPointer());
                if (vtkCoincidentPointsPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkCoincidentPoints_NewInstance_73(vtkCoincidentPointsPtr);
                temp572 = (System.IntPtr)TempPtr;
                GCHandle = (temp572);
            }
            // A new wrapper is built on each call, so two calls give different managed objects.
            return new vtkCoincidentPoints(GCHandle, false);
        }
        
        public static new vtkCoincidentPoints SafeDownCast(vtkObject o)
        {
            IntPtr GCHandle;
            IntPtr temp573;
            
            unsafe {
                Module1.vtkObject* vtkObjectPtr;
                Module1.vtkCoincidentPoints* temp574;
            
                // A null o throws NullReferenceException before any native call.
                vtkObjectPtr = Module1.vtkObject_Down(o.GetNativePointer().ToPointer());
                if (vtkObjectPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // This result is wrapped without a zero check, so SafeDownCast never returns null
                // here; an object of another native type gives a wrapper around IntPtr.Zero.
                temp574 = Module1.vtkCoincidentPoints_Down(((Module1.vtkObjectBase*)vtkObjectPtr));
                temp573 = (System.IntPtr)temp574;
                GCHandle = (temp573);
            }
            return new vtkCoincidentPoints(GCHandle, false);
        }
        
        /// <summary>
        /// The result is read from the native object's own state, so what it returns depends on the
        /// earlier native calls made through this instance.
        /// </summary>
        public vtkIdList GetNextCoincidentPointIds()
        {
            IntPtr GCHandle;
            IntPtr temp575;
            
            unsafe {
                Module1.vtkCoincidentPoints* TempPtr;
                Module1.vtkIdList* vtkIdListPtr;
            
                TempPtr = Module1.vtkCoincidentPoints_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkIdListPtr = Module1.vtkCoincidentPoints_GetNextCoincidentPointIds_74(TempPtr);
                temp575 = (System.IntPtr)vtkIdListPtr;
                GCHandle = (temp575);
            }
            // The returned reference is never null even when the native call returns a zero
            // address, so a null test on the result cannot detect that case.
            return new vtkIdList(GCHandle, false);
        }
        
        public void InitTraversal()
        {
            unsafe {
                Module1.vtkCoincidentPoints* TempPtr;
            
                TempPtr = Module1.vtkCoincidentPoints_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only the native object changes; the managed wrapper holds nothing to reset.
                Module1.vtkCoincidentPoints_InitTraversal_73(TempPtr);
            }
        }
        
        public void RemoveNonCoincidentPoints()
        {
            unsafe {
                Module1.vtkCoincidentPoints* TempPtr;
            
                TempPtr = Module1.vtkCoincidentPoints_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Forwards to the native object, which changes its own contents; nothing is cached
                // on the managed side, so later calls see the change.
                Module1.vtkCoincidentPoints_RemoveNonCoincidentPoints_73(TempPtr);
            }
        }
        
        public vtkCoincidentPoints() : 
                base(false)
        {
            // memOwn is false in finally only when creating or attaching the native object threw,
            // and then the base is released before the exception propagates.
            bool memOwn = false;
            try {
                IntPtr GCHandle;
                IntPtr temp576;
                
                unsafe {
                    Module1.vtkCoincidentPoints* ret = Module1.vtkCoincidentPoints_New();
                    temp576 = (System.IntPtr)ret;
                    GCHandle = (temp576);
                }
                this.SetNativePointer(GCHandle);
                memOwn = true;
            }
            finally {
                if ((memOwn == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base and creates no native object.
        /// </summary>
        public vtkCoincidentPoints(bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkCoincidentPoints(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        private void myDispose()
        {
            
        }
        
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a)
        {
            // With true, myDispose runs and then base.Dispose(true) runs even if it throws; with
            // false, only base.Dispose(false) runs.
            if (a) {
                try {
                    this.myDispose();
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
