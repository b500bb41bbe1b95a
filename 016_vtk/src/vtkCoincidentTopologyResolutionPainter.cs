/*
 * Lets managed code drive a native painter that derives from vtkPolyDataPainter. Its instance
 * methods downcast m_instance through Module1.vtkCoincidentTopologyResolutionPainter_Down, throw
 * ApplicationException on a null result, and then forward the call. Its four static methods need
 * no instance: each calls a native function for an information key and wraps the returned address
 * in a new managed key object of the matching kind, integer, double or double vector. Native
 * results are always wrapped with false as the second constructor argument.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkCoincidentTopologyResolutionPainter : vtkPolyDataPainter
    {
        public new string GetClassName()
        {
            IntPtr GCHandle;
            IntPtr temp693;
            
            unsafe {
                Module1.vtkCoincidentTopologyResolutionPainter* TempPtr;
                sbyte* ReturnCharPtr;
            
                TempPtr = Module1.vtkCoincidentTopologyResolutionPainter_Down(m_instance.ToPointer());
                if (TempPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Widened to vtkObjectBase* because the native class-name call takes that type.
                ReturnCharPtr = Module1.vtkCoincidentTopologyResolutionPainter_GetClassName_20(((Module1.vtkObjectBase*)TempPtr));
                temp693 = (System.IntPtr)ReturnCharPtr;
                GCHandle = (temp693);
            }
            // A zero address gives null; otherwise the ANSI text is copied into a new managed
            // string.
            return Marshal.PtrToStringAnsi(GCHandle);
        }
        
        /// <summary>
        /// The new keyword hides vtkPolyDataPainter.NewInstance, so a caller holding this object as
        /// vtkPolyDataPainter gets the base version and its base-typed result.
        /// </summary>
        public new vtkCoincidentTopologyResolutionPainter NewInstance()
        {
            IntPtr GCHandle;
            IntPtr temp694;
            
            unsafe {
                Module1.vtkCoincidentTopologyResolutionPainter* vtkCoincidentTopologyResolutionPainterPtr;
                Module1.vtkCoincidentTopologyResolutionPainter* TempPtr;
            
                vtkCoincidentTopologyResolutionPainterPtr = Module1.vtkCoincidentTopologyResolutionPainter_Down(m_instance.ToPointer());
                if (vtkCoincidentTopologyResolutionPainterPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                TempPtr = Module1.vtkCoincidentTopologyResolutionPainter_NewInstance_20(vtkCoincidentTopologyResolutionPainterPtr);
                temp694 = (System.IntPtr)TempPtr;
                GCHandle = (temp694);
            }
            // A fresh wrapper on each call, never null.
            return new vtkCoincidentTopologyResolutionPainter(GCHandle, false);
        }
        
        public static new vtkCoincidentTopologyResolutionPainter SafeDownCast(vtkObject o)
        {
            IntPtr GCHandle;
            IntPtr temp695;
            
            unsafe {
                Module1.vtkObject* vtkObjectPtr;
                Module1.vtkCoincidentTopologyResolutionPainter* temp696;
            
                // A null o throws NullReferenceException before the native call.
                vtkObjectPtr = Module1.vtkObject_Down(o.GetNativePointer().ToPointer());
                if (vtkObjectPtr == null) {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // No zero check follows, so a non-matching object still gives a wrapper, around
                // IntPtr.Zero.
                temp696 = Module1.vtkCoincidentTopologyResolutionPainter_Down(((Module1.vtkObjectBase*)vtkObjectPtr));
                temp695 = (System.IntPtr)temp696;
                GCHandle = (temp695);
            }
            return new vtkCoincidentTopologyResolutionPainter(GCHandle, false);
        }
        
        /// <summary>
        /// Returns an integer key object; each call builds a new wrapper, so two results are never
        /// the same reference.
        /// </summary>
        public static vtkInformationIntegerKey RESOLVE_COINCIDENT_TOPOLOGY()
        {
            IntPtr GCHandle;
            IntPtr temp697;
            
            unsafe {
                Module1.vtkInformationIntegerKey* vtkInformationIntegerKeyPtr;
            
                vtkInformationIntegerKeyPtr = Module1.vtkCoincidentTopologyResolutionPainter_RESOLVE_COINCIDENT_TOPOLOGY();
                temp697 = (System.IntPtr)vtkInformationIntegerKeyPtr;
                GCHandle = (temp697);
            }
            return new vtkInformationIntegerKey(GCHandle, false);
        }
        
        /// <summary>
        /// Same pattern as RESOLVE_COINCIDENT_TOPOLOGY, but the wrapper type is
        /// vtkInformationDoubleKey, for a single double value.
        /// </summary>
        public static vtkInformationDoubleKey Z_SHIFT()
        {
            IntPtr GCHandle;
            IntPtr temp698;
            
            unsafe {
                Module1.vtkInformationDoubleKey* vtkInformationDoubleKeyPtr;
            
                vtkInformationDoubleKeyPtr = Module1.vtkCoincidentTopologyResolutionPainter_Z_SHIFT();
                temp698 = (System.IntPtr)vtkInformationDoubleKeyPtr;
                GCHandle = (temp698);
            }
            return new vtkInformationDoubleKey(GCHandle, false);
        }
        
        /// <summary>
        /// The wrapper is vtkInformationDoubleVectorKey, so it is meant for a sequence of doubles
        /// rather than one value.
        /// </summary>
        public static vtkInformationDoubleVectorKey POLYGON_OFFSET_PARAMETERS()
        {
            IntPtr GCHandle;
            IntPtr temp699;
            
            unsafe {
                Module1.vtkInformationDoubleVectorKey* vtkInformationDoubleVectorKeyPtr;
            
                vtkInformationDoubleVectorKeyPtr = Module1.vtkCoincidentTopologyResolutionPainter_POLYGON_OFFSET_PARAMETERS();
                temp699 = (System.IntPtr)vtkInformationDoubleVectorKeyPtr;
                GCHandle = (temp699);
            }
            return new vtkInformationDoubleVectorKey(GCHandle, false);
        }
        
        /// <summary>
        /// Another integer key; it is distinct from RESOLVE_COINCIDENT_TOPOLOGY only by the native
        /// function it calls.
        /// </summary>
        public static vtkInformationIntegerKey POLYGON_OFFSET_FACES()
        {
            IntPtr GCHandle;
            IntPtr temp700;
            
            unsafe {
                Module1.vtkInformationIntegerKey* vtkInformationIntegerKeyPtr;
            
                vtkInformationIntegerKeyPtr = Module1.vtkCoincidentTopologyResolutionPainter_POLYGON_OFFSET_FACES();
                temp700 = (System.IntPtr)vtkInformationIntegerKeyPtr;
                GCHandle = (temp700);
            }
            return new vtkInformationIntegerKey(GCHandle, false);
        }
        
        public vtkCoincidentTopologyResolutionPainter() : 
                base(false)
        {
            // memOwn is false in finally only if native creation or SetNativePointer threw;
            // base.Dispose(true) then releases the base while skipping this class's override.
            bool memOwn = false;
            try {
                IntPtr GCHandle;
                IntPtr temp701;
                
                unsafe {
                    Module1.vtkCoincidentTopologyResolutionPainter* ret = Module1.vtkCoincidentTopologyResolutionPainter_New();
                    temp701 = (System.IntPtr)ret;
                    GCHandle = (temp701);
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
        
        public vtkCoincidentTopologyResolutionPainter(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Used by NewInstance and SafeDownCast to attach an existing native address; the arguments
        /// go to the base unchanged.
        /// </summary>
        public vtkCoincidentTopologyResolutionPainter(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        private void myDispose()
        {
            
        }
        
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool a)
        {
            // true runs myDispose and then base.Dispose(true) through finally; false goes straight
            // to base.Dispose(false).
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
