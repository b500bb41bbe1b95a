/*
 * Wraps a native variant array and exposes its class name, a new instance, a checked cast and its
 * value count. Each instance method that calls native code casts the address in m_instance to the
 * variant array type and throws ApplicationException on a zero result. After that it forwards to a
 * single Module1 function. The count is held only by the native object: SetNumberOfValues writes
 * it there and GetNumberOfValues reads it back from there, with nothing cached in between.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkVariantArray : vtkAbstractArray {
        
        /// <summary>
        /// The native char pointer is copied into a managed string by Marshal.PtrToStringAnsi, so
        /// the result stays valid independently of native memory.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkVariantArray* tempReturn0;
            IntPtr tempReturn1;
            sbyte* tempReturn2 = default(sbyte*);
            IntPtr tempArg0 = this.m_instance;
            tempReturn0 = Module1.DowncastToVariantArray((global::vtkObjectBase*)((void*)tempArg0));
            if ((((IntPtr)tempReturn0) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn2 = Module1.GetNativeClassName(((global::vtkObjectBase*)(tempReturn0)));
            tempReturn1 = ((System.IntPtr)(((void*)tempReturn2)));
            string tempReturn3 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);

            return tempReturn3;
        }
        
        /// <summary>
        /// The new native object comes from VariantArrayNewInstance called on this array's cast
        /// pointer, and its address is wrapped with bConst false.
        /// </summary>
        public unsafe vtkVariantArray NewInstance() {
            global::vtkVariantArray* tempReturn4;
            IntPtr tempReturn5;
            global::vtkVariantArray* tempReturn6 = default(global::vtkVariantArray*);
            IntPtr tempArg1 = this.m_instance;
            tempReturn4 = Module1.DowncastToVariantArray((global::vtkObjectBase*)((void*)tempArg1));
            if ((((IntPtr)tempReturn4) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn6 = Module1.VariantArrayNewInstance(tempReturn4);
            tempReturn5 = ((System.IntPtr)(((void*)tempReturn6)));
            return new vtk.vtkVariantArray(tempReturn5, false);
        }
        
        public static unsafe vtkVariantArray SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn8;
            IntPtr tempReturn9;
            global::vtkVariantArray* tempReturn10 = default(global::vtkVariantArray*);
            // A null o throws NullReferenceException here. A zero result from the general object
            // cast on the next line throws ApplicationException before any variant-specific cast
            // is tried.
            IntPtr tempArg2 = o.GetNativePointer();
            tempReturn8 = Module1.DowncastToObject(((global::vtkObjectBase*)(((void*)tempArg2))));
            if ((((IntPtr)tempReturn8) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn10 = Module1.DowncastToVariantArray(((global::vtkObjectBase*)(tempReturn8)));
            tempReturn9 = ((System.IntPtr)(((void*)tempReturn10)));
            return new vtk.vtkVariantArray(tempReturn9, false);
        }
        
        /// <summary>
        /// The number is passed unchanged; this wrapper does not reject negative values.
        /// </summary>
        public unsafe void SetNumberOfValues(int number) {
            global::vtkVariantArray* tempReturn13;
            IntPtr tempArg3 = this.m_instance;
            tempReturn13 = Module1.DowncastToVariantArray((global::vtkObjectBase*)((void*)tempArg3));
            if ((((IntPtr)tempReturn13) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VariantArraySetNumberOfValues(tempReturn13, number);
        }
        
        /// <summary>
        /// The count is read from the native object on every call, so it reflects any change made
        /// natively since the last call.
        /// </summary>
        public unsafe int GetNumberOfValues() {
            global::vtkVariantArray* tempReturn16;
            int tempReturn17;
            IntPtr tempArg4 = this.m_instance;
            tempReturn16 = Module1.DowncastToVariantArray((global::vtkObjectBase*)((void*)tempArg4));
            if ((((IntPtr)tempReturn16) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn17 = Module1.VariantArrayGetNumberOfValues(tempReturn16);
            return tempReturn17;
        }

        /// <summary>
        /// Calls base(false), then creates the native array and stores its address. If
        /// VariantArrayNew or SetNativePointer throws, the flag stays false and the finally block
        /// disposes the wrapper before the exception propagates.
        /// </summary>
        public unsafe vtkVariantArray() : 
                base(false) {
            bool tempArg6 = false;
            try {
                global::vtkVariantArray* tempReturn19;
                IntPtr tempReturn20;
                tempReturn19 = Module1.VariantArrayNew();
                tempReturn20 = ((System.IntPtr)(((void*)tempReturn19)));
                SetNativePointer(tempReturn20);
                tempArg6 = true;
            }
            finally {
                if ((tempArg6 == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to the base constructor without creating a native object.
        /// </summary>
        public vtkVariantArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an already existing native address; NewInstance and SafeDownCast use this
        /// constructor with bConst false.
        /// </summary>
        public vtkVariantArray(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }

        /// <summary>
        /// Only forwards to base disposal.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            base.Dispose(disposing);
        }
        }
}
