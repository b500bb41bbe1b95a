/*
 * Lets managed code drive a native poly-data mapper that derives from vtkMapper. Each instance
 * method downcasts m_instance through Module1.vtkPolyDataMapper_Down, throws ApplicationException
 * on failure, and then forwards the call. SetInput and GetInput pass vtkPolyData native pointers
 * in and out, so the input link is held by the native mapper, not by a managed field. ShallowCopy
 * takes any vtkAbstractMapper, and returned native objects are wrapped in new managed instances
 * with false as the second argument.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkPolyDataMapper : vtkMapper
    {
        public new string GetClassName()
        {
            IntPtr GCHandle;
            IntPtr temp1349;
            
            unsafe {
                Module1.vtkPolyDataMapper* TempPtr;
                sbyte* ReturnCharPtr;
            
                TempPtr = Module1.vtkPolyDataMapper_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Widened to vtkObjectBase* for the native class-name call.
                ReturnCharPtr = Module1.vtkPolyDataMapper_GetClassName_20(((Module1.vtkObjectBase*)TempPtr));
                temp1349 = (System.IntPtr)ReturnCharPtr;
                GCHandle = (temp1349);
            }
            // A zero address gives null; otherwise the ANSI text is copied into a new managed
            // string.
            return Marshal.PtrToStringAnsi(GCHandle);
        }
        
        public vtkPolyDataMapper NewInstance()
        {
            IntPtr GCHandle;
            IntPtr temp1350;
            
            unsafe {
                Module1.vtkPolyDataMapper* vtkPolyDataMapperPtr;
                Module1.vtkPolyDataMapper* TempPtr;
            
                vtkPolyDataMapperPtr = Module1.vtkPolyDataMapper_Down(m_instance.ToPointer());
                if (vtkPolyDataMapperPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkPolyDataMapper_NewInstance_20(vtkPolyDataMapperPtr);
                temp1350 = (System.IntPtr)TempPtr;
                GCHandle = (temp1350);
            }
            // A new wrapper is built each call, so the result is never null.
            return new vtkPolyDataMapper(GCHandle, false);
        }
        
        public static new vtkPolyDataMapper SafeDownCast(vtkObject o)
        {
            IntPtr GCHandle;
            IntPtr temp1351;
            
            unsafe {
                Module1.vtkObject* vtkObjectPtr;
                Module1.vtkPolyDataMapper* temp1352;
            
                // A null o throws NullReferenceException before the native call.
                vtkObjectPtr = Module1.vtkObject_Down(o.GetNativePointer().ToPointer());
                if (vtkObjectPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Wrapped without a zero check, so a non-matching object gives a wrapper around
                // IntPtr.Zero rather than null.
                temp1352 = Module1.vtkPolyDataMapper_Down(((Module1.vtkObjectBase*)vtkObjectPtr));
                temp1351 = (System.IntPtr)temp1352;
                GCHandle = (temp1351);
            }
            return new vtkPolyDataMapper(GCHandle, false);
        }
        
        public void SetInput(vtkPolyData @in)
        {
            unsafe {
                Module1.vtkPolyData* vtkPolyDataPtr;
                Module1.vtkPolyDataMapper* TempPtr;
            
                vtkPolyDataPtr = Module1.vtkPolyData_Down(@in.GetNativePointer().ToPointer());
                if (vtkPolyDataPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkPolyDataMapper_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Only the native poly-data pointer is passed; the managed @in wrapper is not
                // stored, so GetInput later returns a different managed object.
                Module1.vtkPolyDataMapper_SetInput_74(TempPtr, vtkPolyDataPtr);
            }
        }
        
        public vtkPolyData GetInput()
        {
            IntPtr GCHandle;
            IntPtr temp1354;
            
            unsafe {
                Module1.vtkPolyDataMapper* TempPtr;
                Module1.vtkPolyData* vtkPolyDataPtr;
            
                TempPtr = Module1.vtkPolyDataMapper_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                vtkPolyDataPtr = Module1.vtkPolyDataMapper_GetInput_74(TempPtr);
                temp1354 = (System.IntPtr)vtkPolyDataPtr;
                GCHandle = (temp1354);
            }
            // The result is always a new wrapper and never null, even if the native mapper has no
            // input and returns a zero address.
            return new vtkPolyData(GCHandle, false);
        }
        
        public void ShallowCopy(vtkAbstractMapper m)
        {
            unsafe {
                Module1.vtkAbstractMapper* vtkAbstractMapperPtr;
                Module1.vtkPolyDataMapper* TempPtr;
            
                // The argument only has to downcast to vtkAbstractMapper, not to
                // vtkPolyDataMapper, and it is resolved before this instance, so a failed downcast
                // leaves this mapper unchanged.
                vtkAbstractMapperPtr = Module1.vtkAbstractMapper_Down(m.GetNativePointer().ToPointer());
                if (vtkAbstractMapperPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkPolyDataMapper_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkPolyDataMapper_ShallowCopy_60(TempPtr, vtkAbstractMapperPtr);
            }
        }
        
        public vtkPolyDataMapper() : 
                base(false)
        {
            // memOwn is false in finally only when native creation or SetNativePointer threw, and
            // then base.Dispose(true) runs before the exception propagates.
            bool memOwn = false;
            try {
                IntPtr GCHandle;
                IntPtr temp1356;
                
                unsafe {
                    Module1.vtkPolyDataMapper* ret = Module1.vtkPolyDataMapper_New();
                    temp1356 = (System.IntPtr)ret;
                    GCHandle = (temp1356);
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
        
        public vtkPolyDataMapper(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Attaches an existing native address, as NewInstance, SafeDownCast and other wrappers do
        /// with false.
        /// </summary>
        public vtkPolyDataMapper(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        private void myDispose()
        {
            
        }
        
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a)
        {
            // true runs myDispose and then base.Dispose(true) through finally; false only calls
            // base.Dispose(false).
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
