/*
 * Wraps a native unsigned short array so managed code can read, write, size and append values
 * through Module1 functions. Each instance method that reaches native code follows the same path.
 * It reads the address held in m_instance, downcasts it to the array type, and throws
 * ApplicationException if the cast yields zero. Only then does it call the native function with
 * the cast pointer. The wrapper caches no values or counts, so all array contents live in the
 * native object.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkUnsignedShortArray : vtkDataArray {
        
        /// <summary>
        /// The native name arrives as a char pointer. Marshal.PtrToStringAnsi copies it into a new
        /// managed string, so the returned text does not depend on the native buffer afterwards.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkUnsignedShortArray* tempReturn0;
            IntPtr tempReturn1;
            sbyte* tempReturn2 = default(sbyte*);
            IntPtr tempArg0 = this.m_instance;
            tempReturn0 = Module1.DowncastToUnsignedShortArray((global::vtkObjectBase*)((void*)tempArg0));
            if ((((IntPtr)tempReturn0) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn2 = Module1.GetNativeClassName(((global::vtkObjectBase*)(tempReturn0)));
            tempReturn1 = ((System.IntPtr)(((void*)tempReturn2)));
            string tempReturn3 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);

            return tempReturn3;
        }
        
        /// <summary>
        /// Asks the native side for a new object through the cast pointer and wraps the returned
        /// address. It passes false for bConst, the same value SafeDownCast uses when it builds its
        /// result.
        /// </summary>
        public unsafe vtkUnsignedShortArray NewInstance() {
            global::vtkUnsignedShortArray* tempReturn4;
            IntPtr tempReturn5;
            global::vtkUnsignedShortArray* tempReturn6 = default(global::vtkUnsignedShortArray*);
            IntPtr tempArg1 = this.m_instance;
            tempReturn4 = Module1.DowncastToUnsignedShortArray((global::vtkObjectBase*)((void*)tempArg1));
            if ((((IntPtr)tempReturn4) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn6 = Module1.UnsignedShortArrayNewInstance(tempReturn4);
            tempReturn5 = ((System.IntPtr)(((void*)tempReturn6)));
            return new vtk.vtkUnsignedShortArray(tempReturn5, false);
        }
        
        /// <summary>
        /// Only a null result from the first cast to the native object type throws. A failed cast
        /// to the array type returns null rather than a wrapper.
        /// </summary>
        public static unsafe vtkUnsignedShortArray SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn8;
            IntPtr tempReturn9;
            global::vtkUnsignedShortArray* tempReturn10 = default(global::vtkUnsignedShortArray*);
            // A null o fails here with NullReferenceException before any native call. Example: if
            // o wraps a native object that is not this array type, DowncastToObject succeeds, the
            // type-specific cast below gives zero, and the caller gets null instead of an
            // exception.
            IntPtr tempArg2 = o.GetNativePointer();
            tempReturn8 = Module1.DowncastToObject(((global::vtkObjectBase*)(((void*)tempArg2))));
            if ((((IntPtr)tempReturn8) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn10 = Module1.DowncastToUnsignedShortArray(((global::vtkObjectBase*)(tempReturn8)));
            if ((((IntPtr)tempReturn10) == ((IntPtr)0))) {
                return null;
            }
            tempReturn9 = ((System.IntPtr)(((void*)tempReturn10)));
            return new vtk.vtkUnsignedShortArray(tempReturn9, false);
        }
        
        /// <summary>
        /// The id goes to the native getter unchanged. This wrapper does no bounds check, so any
        /// range rule is whatever UnsignedShortArrayGetValue applies.
        /// </summary>
        public unsafe ushort GetValue(int id) {
            global::vtkUnsignedShortArray* tempReturn13;
            ushort tempReturn14;
            IntPtr tempArg3 = this.m_instance;
            tempReturn13 = Module1.DowncastToUnsignedShortArray((global::vtkObjectBase*)((void*)tempArg3));
            if ((((IntPtr)tempReturn13) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn14 = Module1.UnsignedShortArrayGetValue(tempReturn13, id);
            return tempReturn14;
        }
        
        /// <summary>
        /// Like GetValue, this passes id and value straight through with no managed range check.
        /// Negative or too-large ids reach native code as they are.
        /// </summary>
        public unsafe void SetValue(int id, ushort value) {
            global::vtkUnsignedShortArray* tempReturn15;
            IntPtr tempArg4 = this.m_instance;
            tempReturn15 = Module1.DowncastToUnsignedShortArray((global::vtkObjectBase*)((void*)tempArg4));
            if ((((IntPtr)tempReturn15) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.UnsignedShortArraySetValue(tempReturn15, id, value);
        }
        
        /// <summary>
        /// The count is forwarded as an int with no check for negative values in this wrapper.
        /// </summary>
        public unsafe void SetNumberOfValues(int number) {
            global::vtkUnsignedShortArray* tempReturn18;
            IntPtr tempArg5 = this.m_instance;
            tempReturn18 = Module1.DowncastToUnsignedShortArray((global::vtkObjectBase*)((void*)tempArg5));
            if ((((IntPtr)tempReturn18) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.UnsignedShortArraySetNumberOfValues(tempReturn18, number);
        }
        
        /// <summary>
        /// Unlike SetValue, this calls a separate native insert function, so any growth of the
        /// array is handled on the native side rather than here.
        /// </summary>
        public unsafe void InsertValue(int id, ushort f) {
            global::vtkUnsignedShortArray* tempReturn19;
            IntPtr tempArg6 = this.m_instance;
            tempReturn19 = Module1.DowncastToUnsignedShortArray((global::vtkObjectBase*)((void*)tempArg6));
            if ((((IntPtr)tempReturn19) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.UnsignedShortArrayInsertValue(tempReturn19, id, f);
        }
        
        /// <summary>
        /// The int reported by the native insert is returned unchanged; the wrapper adds no meaning
        /// or check of its own.
        /// </summary>
        public unsafe int InsertNextValue(ushort f) {
            global::vtkUnsignedShortArray* tempReturn21;
            int tempReturn22;
            IntPtr tempArg7 = this.m_instance;
            tempReturn21 = Module1.DowncastToUnsignedShortArray((global::vtkObjectBase*)((void*)tempArg7));
            if ((((IntPtr)tempReturn21) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn22 = Module1.UnsignedShortArrayInsertNextValue(tempReturn21, f);
            return tempReturn22;
        }
        
        /// <summary>
        /// The wrapper first runs base(false), then creates the native array and records its
        /// address with SetNativePointer. The flag becomes true only after both succeed. If
        /// UnsignedShortArrayNew or SetNativePointer throws, the finally block runs
        /// base.Dispose(true), so the half-built wrapper is disposed before the exception leaves
        /// the constructor.
        /// </summary>
        public unsafe vtkUnsignedShortArray() : 
                base(false) {
            bool tempArg9 = false;
            try {
                global::vtkUnsignedShortArray* tempReturn24;
                IntPtr tempReturn25;
                tempReturn24 = Module1.UnsignedShortArrayNew();
                tempReturn25 = ((System.IntPtr)(((void*)tempReturn24)));
                SetNativePointer(tempReturn25);
                tempArg9 = true;
            }
            finally {
                if ((tempArg9 == false)) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Hands the flag straight to the base constructor and creates no native object here,
        /// unlike the parameterless constructor.
        /// </summary>
        public vtkUnsignedShortArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native address. NewInstance and SafeDownCast both build their results
        /// through this constructor with bConst set to false.
        /// </summary>
        public vtkUnsignedShortArray(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }

        /// <summary>
        /// Adds nothing to base disposal; it forwards the disposing flag unchanged.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            base.Dispose(disposing);
        }
        }
}
