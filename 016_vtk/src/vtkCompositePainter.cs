/*
 * Lets managed code drive a native composite painter. Instance methods downcast m_instance with
 * Module1.vtkCompositePainter_Down, throw ApplicationException on a null result, and then forward
 * the call. COLOR_LEAVES is static and returns an integer information key wrapper without touching
 * any instance. The constructor creates and attaches the native object and releases the base if
 * that fails; Dispose runs myDispose before the base disposal.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkCompositePainter : vtkPainter
    {
        public new string GetClassName()
        {
            IntPtr GCHandle;
            IntPtr temp701;
            
            unsafe {
                Module1.vtkCompositePainter* TempPtr;
                sbyte* ReturnCharPtr;
            
                TempPtr = Module1.vtkCompositePainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Widened to vtkObjectBase* for the native class-name call.
                ReturnCharPtr = Module1.vtkCompositePainter_GetClassName_20(((Module1.vtkObjectBase*)TempPtr));
                temp701 = (System.IntPtr)ReturnCharPtr;
                GCHandle = (temp701);
            }
            // A zero address gives null; otherwise the ANSI text is copied into a new managed
            // string.
            return Marshal.PtrToStringAnsi(GCHandle);
        }
        
        public vtkCompositePainter NewInstance()
        {
            IntPtr GCHandle;
            IntPtr temp702;
            
            unsafe {
                Module1.vtkCompositePainter* vtkCompositePainterPtr;
                Module1.vtkCompositePainter* TempPtr;
            
                vtkCompositePainterPtr = Module1.vtkCompositePainter_Down(m_instance.ToPointer());
                if (vtkCompositePainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkCompositePainter_NewInstance_20(vtkCompositePainterPtr);
                temp702 = (System.IntPtr)TempPtr;
                GCHandle = (temp702);
            }
            // Each call builds a new wrapper, so the result is never null.
            return new vtkCompositePainter(GCHandle, false);
        }
        
        public static new vtkCompositePainter SafeDownCast(vtkObject o)
        {
            IntPtr GCHandle;
            IntPtr temp703;
            
            unsafe {
                Module1.vtkObject* vtkObjectPtr;
                Module1.vtkCompositePainter* temp704;
            
                // A null o throws NullReferenceException before the native call.
                vtkObjectPtr = Module1.vtkObject_Down(o.GetNativePointer().ToPointer());
                if (vtkObjectPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The result is wrapped without a zero check, so a non-matching object gives a
                // wrapper around IntPtr.Zero instead of null.
                temp704 = Module1.vtkCompositePainter_Down(((Module1.vtkObjectBase*)vtkObjectPtr));
                temp703 = (System.IntPtr)temp704;
                GCHandle = (temp703);
            }
            return new vtkCompositePainter(GCHandle, false);
        }
        
        /// <summary>
        /// Static; each call wraps the native key address in a new vtkInformationIntegerKey, so
        /// results are distinct managed objects.
        /// </summary>
        public static vtkInformationIntegerKey COLOR_LEAVES()
        {
            IntPtr GCHandle;
            IntPtr temp705;
            
            unsafe {
                Module1.vtkInformationIntegerKey* vtkInformationIntegerKeyPtr;
            
                vtkInformationIntegerKeyPtr = Module1.vtkCompositePainter_COLOR_LEAVES();
                temp705 = (System.IntPtr)vtkInformationIntegerKeyPtr;
                GCHandle = (temp705);
            }
            return new vtkInformationIntegerKey(GCHandle, false);
        }
        
        public vtkCompositePainter() : 
                base(false)
        {
            // memOwn is false in finally only when an exception left the try, and then
            // base.Dispose(true) runs before the exception propagates.
            bool memOwn = false;
            try {
                IntPtr GCHandle;
                IntPtr temp706;
                
                unsafe {
                    Module1.vtkCompositePainter* ret = Module1.vtkCompositePainter_New();
                    temp706 = (System.IntPtr)ret;
                    GCHandle = (temp706);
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
        
        public vtkCompositePainter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Attaches an existing native address; the arguments pass straight to the base.
        /// </summary>
        public vtkCompositePainter(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        private void myDispose()
        {
            
        }
        
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a)
        {
            // Dispose(true) runs myDispose and then, through finally, base.Dispose(true) even on
            // failure; Dispose(false) only calls the base.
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
