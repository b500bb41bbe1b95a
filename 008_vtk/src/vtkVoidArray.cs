/*
 * Wraps a native array of untyped pointers. Managed code can size it, store and read raw addresses
 * as IntPtr, and copy one array into another. Each instance method that calls native code casts
 * m_instance to the native void-array type, throws ApplicationException when the cast gives zero,
 * and passes the cast pointer to one Module1 function. Addresses cross the boundary as bare IntPtr
 * and void* casts, so nothing in this class pins, owns or frees the memory they point to. DeepCopy
 * is the one method that casts two wrappers before its native call.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkVoidArray : vtkObject {
        
        /// <summary>
        /// Copies the native class name into a managed string after the usual cast check.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkVoidArray* tempReturn0;
            IntPtr tempReturn1;
            sbyte* tempReturn2 = default(sbyte*);
            IntPtr tempArg0 = this.m_instance;
            tempReturn0 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg0));
            if ((((IntPtr)tempReturn0) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn2 = Module1.GetNativeClassName(((global::vtkObjectBase*)(tempReturn0)));
            tempReturn1 = ((System.IntPtr)(((void*)tempReturn2)));
            string tempReturn3 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);

            return tempReturn3;
        }
        
        /// <summary>
        /// Creates a native object through VoidArrayNewInstance on this array's pointer and wraps
        /// its address with bConst false.
        /// </summary>
        public unsafe vtkVoidArray NewInstance() {
            global::vtkVoidArray* tempReturn4;
            IntPtr tempReturn5;
            global::vtkVoidArray* tempReturn6 = default(global::vtkVoidArray*);
            IntPtr tempArg1 = this.m_instance;
            tempReturn4 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg1));
            if ((((IntPtr)tempReturn4) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn6 = Module1.VoidArrayNewInstance(tempReturn4);
            tempReturn5 = ((System.IntPtr)(((void*)tempReturn6)));
            return new vtk.vtkVoidArray(tempReturn5, false);
        }

        public static unsafe vtkVoidArray SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn8;
            IntPtr tempReturn9;
            global::vtkVoidArray* tempReturn10 = default(global::vtkVoidArray*);
            // A null o throws NullReferenceException here, and a zero from the general object cast
            // throws ApplicationException.
            IntPtr tempArg2 = o.GetNativePointer();
            tempReturn8 = Module1.DowncastToObject(((global::vtkObjectBase*)(((void*)tempArg2))));
            if ((((IntPtr)tempReturn8) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn10 = Module1.DowncastToVoidArray(((global::vtkObjectBase*)(tempReturn8)));
            tempReturn9 = ((System.IntPtr)(((void*)tempReturn10)));
            return new vtk.vtkVoidArray(tempReturn9, false);
        }

        /// <summary>
        /// Both sz and ext are passed unchanged to VoidArrayAllocate, and its int result is
        /// returned as is. The wrapper gives that result no meaning of its own.
        /// </summary>
        public unsafe int Allocate(int sz, int ext) {
            global::vtkVoidArray* tempReturn13;
            int tempReturn14;
            IntPtr tempArg3 = this.m_instance;
            tempReturn13 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg3));
            if ((((IntPtr)tempReturn13) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn14 = Module1.VoidArrayAllocate(tempReturn13, sz, ext);
            return tempReturn14;
        }

        /// <summary>
        /// Only the native object is affected: the wrapper holds no state but the native address,
        /// so nothing managed needs resetting.
        /// </summary>
        public unsafe void Initialize() {
            global::vtkVoidArray* tempReturn16;
            IntPtr tempArg4 = this.m_instance;
            tempReturn16 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg4));
            if ((((IntPtr)tempReturn16) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VoidArrayInitialize(tempReturn16);
        }
        
        /// <summary>
        /// Returns the native int type code unchanged, without mapping it to a managed type.
        /// </summary>
        public unsafe int GetDataType() {
            global::vtkVoidArray* tempReturn19;
            int tempReturn20;
            IntPtr tempArg5 = this.m_instance;
            tempReturn19 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg5));
            if ((((IntPtr)tempReturn19) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn20 = Module1.VoidArrayGetDataType(tempReturn19);
            return tempReturn20;
        }

        /// <summary>
        /// The size comes from the native object as an int and is returned unchanged.
        /// </summary>
        public unsafe int GetDataTypeSize() {
            global::vtkVoidArray* tempReturn21;
            int tempReturn22;
            IntPtr tempArg6 = this.m_instance;
            tempReturn21 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg6));
            if ((((IntPtr)tempReturn21) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn22 = Module1.VoidArrayGetDataTypeSize(tempReturn21);
            return tempReturn22;
        }

        /// <summary>
        /// The number is forwarded with no managed check for negative values.
        /// </summary>
        public unsafe void SetNumberOfPointers(int number) {
            global::vtkVoidArray* tempReturn24;
            IntPtr tempArg7 = this.m_instance;
            tempReturn24 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg7));
            if ((((IntPtr)tempReturn24) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VoidArraySetNumberOfPointers(tempReturn24, number);
        }
        
        /// <summary>
        /// Read from the native object on each call; nothing is cached here.
        /// </summary>
        public unsafe int GetNumberOfPointers() {
            global::vtkVoidArray* tempReturn27;
            int tempReturn28;
            IntPtr tempArg8 = this.m_instance;
            tempReturn27 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg8));
            if ((((IntPtr)tempReturn27) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn28 = Module1.VoidArrayGetNumberOfPointers(tempReturn27);
            return tempReturn28;
        }

        /// <summary>
        /// The void* from native code becomes an IntPtr by a plain cast. No marshalling or copying
        /// of the pointed-to data happens, and a zero address comes back as IntPtr.Zero.
        /// </summary>
        public unsafe System.IntPtr GetVoidPointer(int id) {
            global::vtkVoidArray* tempReturn29;
            System.IntPtr tempReturn30;
            void* tempReturn31 = default(void*);
            IntPtr tempArg9 = this.m_instance;
            tempReturn29 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg9));
            if ((((IntPtr)tempReturn29) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn31 = Module1.VoidArrayGetVoidPointer(tempReturn29, id);
            tempReturn30 = ((System.IntPtr)(tempReturn31));
            return tempReturn30;
        }

        /// <summary>
        /// The IntPtr is cast to void* and only the address is passed on. Because this wrapper does
        /// not track the pointed-to memory, the caller must keep that memory valid for as long as
        /// the array refers to it.
        /// </summary>
        public unsafe void SetVoidPointer(int id, System.IntPtr ptr) {
            global::vtkVoidArray* tempReturn32;
            IntPtr tempArg11 = this.m_instance;
            tempReturn32 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg11));
            if ((((IntPtr)tempReturn32) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VoidArraySetVoidPointer(tempReturn32, id, ((void*)ptr));
        }
        
        /// <summary>
        /// Handles ptr the same way as SetVoidPointer, but goes through the native insert function
        /// instead of the native set function.
        /// </summary>
        public unsafe void InsertVoidPointer(int i, System.IntPtr ptr) {
            global::vtkVoidArray* tempReturn35;
            IntPtr tempArg13 = this.m_instance;
            tempReturn35 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg13));
            if ((((IntPtr)tempReturn35) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VoidArrayInsertVoidPointer(tempReturn35, i, ((void*)ptr));
        }
        
        /// <summary>
        /// Forwards the address as void* and returns the native int result unchanged.
        /// </summary>
        public unsafe int InsertNextVoidPointer(System.IntPtr tuple) {
            global::vtkVoidArray* tempReturn37;
            int tempReturn38;
            IntPtr tempArg14 = this.m_instance;
            tempReturn37 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg14));
            if ((((IntPtr)tempReturn37) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn38 = Module1.VoidArrayInsertNextVoidPointer(tempReturn37, ((void*)tuple));
            return tempReturn38;
        }

        /// <summary>
        /// Forwards to VoidArrayReset; no managed state changes.
        /// </summary>
        public unsafe void Reset() {
            global::vtkVoidArray* tempReturn40;
            IntPtr tempArg15 = this.m_instance;
            tempReturn40 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg15));
            if ((((IntPtr)tempReturn40) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VoidArrayReset(tempReturn40);
        }

        /// <summary>
        /// Forwards to VoidArraySqueeze; the wrapper keeps no buffer of its own to shrink.
        /// </summary>
        public unsafe void Squeeze() {
            global::vtkVoidArray* tempReturn42;
            IntPtr tempArg16 = this.m_instance;
            tempReturn42 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg16));
            if ((((IntPtr)tempReturn42) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VoidArraySqueeze(tempReturn42);
        }
        
        /// <summary>
        /// The source va is cast first and this array second, so a bad source throws before this
        /// wrapper's own pointer is checked. A null va throws NullReferenceException at
        /// GetNativePointer. The native call receives this array as its first argument and va as
        /// its second.
        /// </summary>
        public unsafe void DeepCopy(vtkVoidArray va) {
            global::vtkVoidArray* tempReturn44;
            IntPtr tempArg18;
            global::vtkVoidArray* tempReturn45;
            IntPtr tempArg17 = va.GetNativePointer();
            tempReturn45 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg17));
            if ((((IntPtr)tempReturn45) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempArg18 = this.m_instance;
            tempReturn44 = Module1.DowncastToVoidArray((global::vtkObjectBase*)((void*)tempArg18));
            if ((((IntPtr)tempReturn44) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.VoidArrayDeepCopy(tempReturn44, tempReturn45);
        }

        /// <summary>
        /// Calls base(false), creates the native array with VoidArrayNew and stores its address. If
        /// either step throws, the flag stays false and the finally block disposes the wrapper.
        /// </summary>
        public unsafe vtkVoidArray() : 
                base(false) {
            bool tempArg20 = false;
            try {
                global::vtkVoidArray* tempReturn47;
                IntPtr tempReturn48;
                tempReturn47 = Module1.VoidArrayNew();
                tempReturn48 = ((System.IntPtr)(((void*)tempReturn47)));
                SetNativePointer(tempReturn48);
                tempArg20 = true;
            }
            finally {
                if ((tempArg20 == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes the flag through to the base constructor without allocating a native array.
        /// </summary>
        public vtkVoidArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native address; NewInstance and SafeDownCast use it with bConst false.
        /// </summary>
        public vtkVoidArray(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }

        /// <summary>
        /// Forwards disposal unchanged.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            base.Dispose(disposing);
        }
        }
}
