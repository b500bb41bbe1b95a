/*
 * Lets managed code drive a native poly-data painter and serves as the managed base of
 * vtkChooserPainter and vtkCoincidentTopologyResolutionPainter, whose setters accept it. Instance
 * methods downcast m_instance with Module1.vtkPolyDataPainter_Down, throw ApplicationException on
 * a null result, and then forward the call. GetInputAsPolyData and GetOutputAsPolyData wrap native
 * vtkPolyData addresses in new managed objects. Three static methods return information key
 * wrappers without needing an instance.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkPolyDataPainter : vtkPainter
    {
        public new string GetClassName()
        {
            IntPtr GCHandle;
            IntPtr temp61;
            
            unsafe {
                Module1.vtkPolyDataPainter* TempPtr;
                sbyte* ReturnCharPtr;
            
                TempPtr = Module1.vtkPolyDataPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Widened to vtkObjectBase* for the native class-name call.
                ReturnCharPtr = Module1.vtkPolyDataPainter_GetClassName_20(((Module1.vtkObjectBase*)TempPtr));
                temp61 = (System.IntPtr)ReturnCharPtr;
                GCHandle = (temp61);
            }
            // A zero address gives null; otherwise the ANSI text is copied into a new managed
            // string.
            return Marshal.PtrToStringAnsi(GCHandle);
        }
        
        /// <summary>
        /// Subclasses hide this with their own NewInstance, so the version that runs depends on the
        /// static type the caller holds.
        /// </summary>
        public vtkPolyDataPainter NewInstance()
        {
            IntPtr GCHandle;
            IntPtr temp62;
            
            unsafe {
                Module1.vtkPolyDataPainter* vtkPolyDataPainterPtr;
                Module1.vtkPolyDataPainter* TempPtr;
            
                vtkPolyDataPainterPtr = Module1.vtkPolyDataPainter_Down(m_instance.ToPointer());
                if (vtkPolyDataPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkPolyDataPainter_NewInstance_20(vtkPolyDataPainterPtr);
                temp62 = (System.IntPtr)TempPtr;
                GCHandle = (temp62);
            }
            // Always a new wrapper and never null.
            return new vtkPolyDataPainter(GCHandle, false);
        }
        
        public vtkPolyData GetInputAsPolyData()
        {
            IntPtr GCHandle;
            IntPtr temp63;
            
            unsafe {
                Module1.vtkPolyDataPainter* TempPtr;
                Module1.vtkPolyData* vtkPolyDataPtr;
            
                TempPtr = Module1.vtkPolyDataPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The native painter decides what it returns; the managed side adds no check, so a
                // zero address still becomes a vtkPolyData wrapper.
                vtkPolyDataPtr = Module1.vtkPolyDataPainter_GetInputAsPolyData_20(TempPtr);
                temp63 = (System.IntPtr)vtkPolyDataPtr;
                GCHandle = (temp63);
            }
            // The result is never null, so a null test cannot tell whether an input is present.
            return new vtkPolyData(GCHandle, false);
        }
        
        public vtkPolyData GetOutputAsPolyData()
        {
            IntPtr GCHandle;
            IntPtr temp64;
            
            unsafe {
                Module1.vtkPolyDataPainter* TempPtr;
                Module1.vtkPolyData* vtkPolyDataPtr;
            
                TempPtr = Module1.vtkPolyDataPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Same path as GetInputAsPolyData but reads the native output; the result is a
                // separate managed object even if it wraps the same native data.
                vtkPolyDataPtr = Module1.vtkPolyDataPainter_GetOutputAsPolyData_20(TempPtr);
                temp64 = (System.IntPtr)vtkPolyDataPtr;
                GCHandle = (temp64);
            }
            return new vtkPolyData(GCHandle, false);
        }
        
        /// <summary>
        /// Static integer key; each call returns a new wrapper, so results are never the same
        /// reference.
        /// </summary>
        public static vtkInformationIntegerKey BUILD_NORMALS()
        {
            IntPtr GCHandle;
            IntPtr temp65;
            
            unsafe {
                Module1.vtkInformationIntegerKey* vtkInformationIntegerKeyPtr;
            
                vtkInformationIntegerKeyPtr = Module1.vtkPolyDataPainter_BUILD_NORMALS();
                temp65 = (System.IntPtr)vtkInformationIntegerKeyPtr;
                GCHandle = (temp65);
            }
            return new vtkInformationIntegerKey(GCHandle, false);
        }
        
        /// <summary>
        /// Another integer key, different from BUILD_NORMALS only in the native function it calls.
        /// </summary>
        public static vtkInformationIntegerKey DISABLE_SCALAR_COLOR()
        {
            IntPtr GCHandle;
            IntPtr temp66;
            
            unsafe {
                Module1.vtkInformationIntegerKey* vtkInformationIntegerKeyPtr;
            
                vtkInformationIntegerKeyPtr = Module1.vtkPolyDataPainter_DISABLE_SCALAR_COLOR();
                temp66 = (System.IntPtr)vtkInformationIntegerKeyPtr;
                GCHandle = (temp66);
            }
            return new vtkInformationIntegerKey(GCHandle, false);
        }
        
        /// <summary>
        /// Unlike the two integer keys, this wraps an object-base key, so its stored value is a
        /// native object rather than a number.
        /// </summary>
        public static vtkInformationObjectBaseKey DATA_ARRAY_TO_VERTEX_ATTRIBUTE()
        {
            IntPtr GCHandle;
            IntPtr temp67;
            
            unsafe {
                Module1.vtkInformationObjectBaseKey* vtkInformationObjectBaseKeyPtr;
            
                vtkInformationObjectBaseKeyPtr = Module1.vtkPolyDataPainter_DATA_ARRAY_TO_VERTEX_ATTRIBUTE();
                temp67 = (System.IntPtr)vtkInformationObjectBaseKeyPtr;
                GCHandle = (temp67);
            }
            return new vtkInformationObjectBaseKey(GCHandle, false);
        }
        
        public vtkPolyDataPainter() : 
                base(false)
        {
            // memOwn is false in finally only if creating or attaching the native object threw,
            // and then base.Dispose(true) runs before the exception propagates.
            bool memOwn = false;
            try {
                IntPtr GCHandle;
                IntPtr temp68;
                
                unsafe {
                    Module1.vtkPolyDataPainter* ret = Module1.vtkPolyDataPainter_New();
                    temp68 = (System.IntPtr)ret;
                    GCHandle = (temp68);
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
        /// Forwards donothing to the base and creates no native object; the subclasses shown call
        /// it.
        /// </summary>
        public vtkPolyDataPainter(bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkPolyDataPainter(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        private void myDispose()
        {
            
        }
        
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a)
        {
            // Dispose(true) runs myDispose and then base.Dispose(true) through finally even if
            // myDispose throws; Dispose(false) only calls the base.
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
