/*
 * Lets managed code drive a native clip-planes painter. Instance methods downcast m_instance
 * through Module1.vtkClipPlanesPainter_Down, throw ApplicationException on a null result, and then
 * forward the call. CLIPPING_PLANES is static and needs no instance. Native results are wrapped
 * through the (IntPtr, bool) constructor with false, and the constructor and Dispose follow the
 * same create-attach-release order as the other wrappers here.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkClipPlanesPainter : vtkPainter
    {
        public new string GetClassName()
        {
            IntPtr GCHandle;
            IntPtr temp1135;
            
            unsafe {
                Module1.vtkClipPlanesPainter* TempPtr;
                sbyte* ReturnCharPtr;
            
                TempPtr = Module1.vtkClipPlanesPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The pointer goes back to vtkObjectBase* because the native class-name entry
                // point takes that type.
                ReturnCharPtr = Module1.vtkClipPlanesPainter_GetClassName_20(((Module1.vtkObjectBase*)TempPtr));
                temp1135 = (System.IntPtr)ReturnCharPtr;
                GCHandle = (temp1135);
            }
            // A zero address gives null; otherwise the ANSI text is copied into a new managed
            // string.
            return Marshal.PtrToStringAnsi(GCHandle);
        }
        
        public vtkClipPlanesPainter NewInstance()
        {
            IntPtr GCHandle;
            IntPtr temp1136;
            
            unsafe {
                Module1.vtkClipPlanesPainter* vtkClipPlanesPainterPtr;
                Module1.vtkClipPlanesPainter* TempPtr;
            
                vtkClipPlanesPainterPtr = Module1.vtkClipPlanesPainter_Down(m_instance.ToPointer());
                if (vtkClipPlanesPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkClipPlanesPainter_NewInstance_20(vtkClipPlanesPainterPtr);
                temp1136 = (System.IntPtr)TempPtr;
                GCHandle = (temp1136);
            }
            // A fresh wrapper is built on every call, so the result is never null.
            return new vtkClipPlanesPainter(GCHandle, false);
        }
        
        public static new vtkClipPlanesPainter SafeDownCast(vtkObject o)
        {
            IntPtr GCHandle;
            IntPtr temp1137;
            
            unsafe {
                Module1.vtkObject* vtkObjectPtr;
                Module1.vtkClipPlanesPainter* temp1138;
            
                // A null o throws NullReferenceException here, before any native call.
                vtkObjectPtr = Module1.vtkObject_Down(o.GetNativePointer().ToPointer());
                if (vtkObjectPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The second downcast's result is wrapped with no zero check, so this method never
                // returns null; an object of another native type yields a wrapper around
                // IntPtr.Zero.
                temp1138 = Module1.vtkClipPlanesPainter_Down(((Module1.vtkObjectBase*)vtkObjectPtr));
                temp1137 = (System.IntPtr)temp1138;
                GCHandle = (temp1137);
            }
            return new vtkClipPlanesPainter(GCHandle, false);
        }
        
        /// <summary>
        /// Static and independent of any instance; it can be called before a painter exists.
        /// </summary>
        public static vtkInformationObjectBaseKey CLIPPING_PLANES()
        {
            IntPtr GCHandle;
            IntPtr temp1139;
            
            unsafe {
                Module1.vtkInformationObjectBaseKey* vtkInformationObjectBaseKeyPtr;
            
                vtkInformationObjectBaseKeyPtr = Module1.vtkClipPlanesPainter_CLIPPING_PLANES();
                temp1139 = (System.IntPtr)vtkInformationObjectBaseKeyPtr;
                GCHandle = (temp1139);
            }
            // Each call returns a distinct managed key object, so comparing two results by
            // reference is always false.
            return new vtkInformationObjectBaseKey(GCHandle, false);
        }
        
        public vtkClipPlanesPainter() : 
                base(false)
        {
            // memOwn stays false only if creating or attaching the native object throws, and then
            // finally calls base.Dispose(true) before the exception propagates.
            bool memOwn = false;
            try {
                IntPtr GCHandle;
                IntPtr temp1140;
                
                unsafe {
                    Module1.vtkClipPlanesPainter* ret = Module1.vtkClipPlanesPainter_New();
                    temp1140 = (System.IntPtr)ret;
                    GCHandle = (temp1140);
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
        
        public vtkClipPlanesPainter(bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkClipPlanesPainter(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        private void myDispose()
        {
            
        }
        
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a)
        {
            // true runs myDispose and then, through finally, base.Dispose(true) even on failure;
            // false goes straight to base.Dispose(false).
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
