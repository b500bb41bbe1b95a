/*
 * Lets managed code drive a native chooser painter. Each instance method turns the raw address in
 * m_instance into a typed pointer with Module1.vtkChooserPainter_Down, throws ApplicationException
 * if that gives null, and then forwards the call. The four setters pass another painter's native
 * pointer into this one, so the wiring between painters is held by the native objects and not by
 * fields here. Native results are wrapped in new managed objects through the (IntPtr, bool)
 * constructor with false. The parameterless constructor creates and attaches the native object,
 * and Dispose runs myDispose before the base disposal.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkChooserPainter : vtkPolyDataPainter
    {
        public new string GetClassName()
        {
            // GCHandle is a plain IntPtr holding the native string's address, declared outside the
            // unsafe block so that the return statement can use it.
            IntPtr GCHandle;
            IntPtr temp686;
            
            unsafe {
                Module1.vtkChooserPainter* TempPtr;
                sbyte* ReturnCharPtr;
            
                TempPtr = Module1.vtkChooserPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The typed pointer is cast back to vtkObjectBase* because the native GetClassName
                // entry point takes that base type.
                ReturnCharPtr = Module1.vtkChooserPainter_GetClassName_20(((Module1.vtkObjectBase*)TempPtr));
                temp686 = (System.IntPtr)ReturnCharPtr;
                GCHandle = (temp686);
            }
            // PtrToStringAnsi copies the bytes up to the first null terminator into a new managed
            // string, so the result does not depend on the native buffer afterwards; a zero
            // address gives null.
            return Marshal.PtrToStringAnsi(GCHandle);
        }
        
        public new vtkChooserPainter NewInstance()
        {
            IntPtr GCHandle;
            IntPtr temp687;
            
            unsafe {
                Module1.vtkChooserPainter* vtkChooserPainterPtr;
                Module1.vtkChooserPainter* TempPtr;
            
                vtkChooserPainterPtr = Module1.vtkChooserPainter_Down(m_instance.ToPointer());
                if (vtkChooserPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkChooserPainter_NewInstance_20(vtkChooserPainterPtr);
                temp687 = (System.IntPtr)TempPtr;
                GCHandle = (temp687);
            }
            // A new wrapper is built on each call, so this never returns null and two calls never
            // return the same reference.
            return new vtkChooserPainter(GCHandle, false);
        }
        
        /// <summary>
        /// o must not be null, or o.GetNativePointer throws NullReferenceException. Only the first
        /// downcast, to vtkObject, throws on failure. If the second downcast, to this class, fails,
        /// null is returned instead of an exception.
        /// </summary>
        public static new vtkChooserPainter SafeDownCast(vtkObject o)
        {
            IntPtr GCHandle;
            IntPtr temp688;
            
            unsafe {
                Module1.vtkObject* vtkObjectPtr;
                Module1.vtkChooserPainter* temp689;
            
                vtkObjectPtr = Module1.vtkObject_Down(o.GetNativePointer().ToPointer());
                if (vtkObjectPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The vtkObject pointer is widened to vtkObjectBase* because the _Down functions
                // take that type; here a null result is tested at the IntPtr level below rather
                // than thrown.
                temp689 = Module1.vtkChooserPainter_Down(((Module1.vtkObjectBase*)vtkObjectPtr));
                temp688 = (System.IntPtr)temp689;
                GCHandle = (temp688);
            }
            if (GCHandle == IntPtr.Zero) {
                return null;
            }
            return new vtkChooserPainter(GCHandle, false);
        }
        
        public void SetVertPainter(vtkPolyDataPainter arg0)
        {
            unsafe {
                Module1.vtkPolyDataPainter* vtkPolyDataPainterPtr;
                Module1.vtkChooserPainter* TempPtr;
            
                // The argument is resolved before this instance, so a null arg0 throws
                // NullReferenceException and a failed argument downcast throws before the native
                // chooser is touched.
                vtkPolyDataPainterPtr = Module1.vtkPolyDataPainter_Down(arg0.GetNativePointer().ToPointer());
                if (vtkPolyDataPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkChooserPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only the native pointer is passed on; this class keeps no reference to the
                // managed arg0.
                Module1.vtkChooserPainter_SetVertPainter_21(TempPtr, vtkPolyDataPainterPtr);
            }
        }
        
        /// <summary>
        /// Same order as SetVertPainter: argument, then this instance, then the native setter for
        /// the line painter.
        /// </summary>
        public void SetLinePainter(vtkPolyDataPainter arg0)
        {
            unsafe {
                Module1.vtkPolyDataPainter* vtkPolyDataPainterPtr;
                Module1.vtkChooserPainter* TempPtr;
            
                vtkPolyDataPainterPtr = Module1.vtkPolyDataPainter_Down(arg0.GetNativePointer().ToPointer());
                if (vtkPolyDataPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkChooserPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkChooserPainter_SetLinePainter_21(TempPtr, vtkPolyDataPainterPtr);
            }
        }
        
        public void SetPolyPainter(vtkPolyDataPainter arg0)
        {
            unsafe {
                Module1.vtkPolyDataPainter* vtkPolyDataPainterPtr;
                Module1.vtkChooserPainter* TempPtr;
            
                vtkPolyDataPainterPtr = Module1.vtkPolyDataPainter_Down(arg0.GetNativePointer().ToPointer());
                if (vtkPolyDataPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkChooserPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkChooserPainter_SetPolyPainter_21(TempPtr, vtkPolyDataPainterPtr);
            }
        }
        
        public void SetStripPainter(vtkPolyDataPainter arg0)
        {
            unsafe {
                Module1.vtkPolyDataPainter* vtkPolyDataPainterPtr;
                Module1.vtkChooserPainter* TempPtr;
            
                vtkPolyDataPainterPtr = Module1.vtkPolyDataPainter_Down(arg0.GetNativePointer().ToPointer());
                if (vtkPolyDataPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkChooserPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkChooserPainter_SetStripPainter_21(TempPtr, vtkPolyDataPainterPtr);
            }
        }
        
        /// <summary>
        /// Passes false to the base constructor, then creates the native object and attaches it
        /// with SetNativePointer.
        /// </summary>
        public vtkChooserPainter() : 
                base(false)
        {
            // memOwn becomes true only after SetNativePointer returns, so the finally block sees
            // false exactly when an exception escaped the try, and it then releases the base
            // before the exception propagates.
            bool memOwn = false;
            try {
                IntPtr GCHandle;
                IntPtr temp694;
                
                unsafe {
                    Module1.vtkChooserPainter* ret = Module1.vtkChooserPainter_New();
                    temp694 = (System.IntPtr)ret;
                    GCHandle = (temp694);
                }
                this.SetNativePointer(GCHandle);
                memOwn = true;
            }
            finally {
                if ((memOwn == false)) {
                    // Calling base.Dispose directly skips this class's Dispose override and its
                    // myDispose step on the failure path.
                    base.Dispose(true);
                }
            }
        }
        
        public vtkChooserPainter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Attaches an existing native address, as NewInstance and SafeDownCast do with bConst
        /// false; both arguments go to the base unchanged.
        /// </summary>
        public vtkChooserPainter(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        private void myDispose()
        {
            
        }
        
        /// <summary>
        /// With true, myDispose runs first and finally guarantees base.Dispose(true) even if it
        /// throws; with false, only base.Dispose(false) runs. MarshalAs(U1) marks the bool as a
        /// one-byte value for interop.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a)
        {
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
