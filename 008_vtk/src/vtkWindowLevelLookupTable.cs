/*
 * Wraps a native window-level lookup table. It forwards window, level and inverse-video settings
 * to Module1, and minimum and maximum colour settings through members marked obsolete. Each setter
 * casts m_instance to the native lookup-table type, throws ApplicationException on a zero result,
 * and passes its arguments unchanged. The wrapper keeps none of these values, so the native table
 * is the only place they are held. Construction and casting follow the same pattern as the other
 * wrappers.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkWindowLevelLookupTable : vtkLookupTable {
        
        /// <summary>
        /// Copies the native class name into a managed string once the cast check passes.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkWindowLevelLookupTable* tempReturn0;
            IntPtr tempReturn1;
            sbyte* tempReturn2 = default(sbyte*);
            IntPtr tempArg0 = this.m_instance;
            tempReturn0 = Module1.DowncastToWindowLevelLookupTable((global::vtkObjectBase*)((void*)tempArg0));
            if ((((IntPtr)tempReturn0) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn2 = Module1.GetNativeClassName(((global::vtkObjectBase*)(tempReturn0)));
            tempReturn1 = ((System.IntPtr)(((void*)tempReturn2)));
            string tempReturn3 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);

            return tempReturn3;
        }
        
        /// <summary>
        /// Creates a native object from this table's pointer and wraps its address with bConst
        /// false.
        /// </summary>
        public unsafe vtkWindowLevelLookupTable NewInstance() {
            global::vtkWindowLevelLookupTable* tempReturn4;
            IntPtr tempReturn5;
            global::vtkWindowLevelLookupTable* tempReturn6 = default(global::vtkWindowLevelLookupTable*);
            IntPtr tempArg1 = this.m_instance;
            tempReturn4 = Module1.DowncastToWindowLevelLookupTable((global::vtkObjectBase*)((void*)tempArg1));
            if ((((IntPtr)tempReturn4) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn6 = Module1.WindowLevelLookupTableNewInstance(tempReturn4);
            tempReturn5 = ((System.IntPtr)(((void*)tempReturn6)));
            return new vtk.vtkWindowLevelLookupTable(tempReturn5, false);
        }

        /// <summary>
        /// A null o throws NullReferenceException. A failed cast to the lookup table type
        /// returns null.
        /// </summary>
        public static unsafe vtkWindowLevelLookupTable SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn8;
            IntPtr tempReturn9;
            global::vtkWindowLevelLookupTable* tempReturn10 = default(global::vtkWindowLevelLookupTable*);
            IntPtr tempArg2 = o.GetNativePointer();
            tempReturn8 = Module1.DowncastToObject(((global::vtkObjectBase*)(((void*)tempArg2))));
            if ((((IntPtr)tempReturn8) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Example: if o wraps a native object of another class, DowncastToObject above
            // succeeds but this cast gives zero, which the next check turns into a null result.
            tempReturn10 = Module1.DowncastToWindowLevelLookupTable(((global::vtkObjectBase*)(tempReturn8)));
            if ((((IntPtr)tempReturn10) == ((IntPtr)0))) {
                return null;
            }
            tempReturn9 = ((System.IntPtr)(((void*)tempReturn10)));
            return new vtk.vtkWindowLevelLookupTable(tempReturn9, false);
        }

        /// <summary>
        /// The double is forwarded unchanged; zero or negative windows are not rejected here.
        /// </summary>
        public unsafe void SetWindow(double window) {
            global::vtkWindowLevelLookupTable* tempReturn13;
            IntPtr tempArg3 = this.m_instance;
            tempReturn13 = Module1.DowncastToWindowLevelLookupTable((global::vtkObjectBase*)((void*)tempArg3));
            if ((((IntPtr)tempReturn13) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.WindowLevelLookupTableSetWindow(tempReturn13, window);
        }

        /// <summary>
        /// The level is forwarded unchanged with no managed range check.
        /// </summary>
        public unsafe void SetLevel(double level) {
            global::vtkWindowLevelLookupTable* tempReturn16;
            IntPtr tempArg4 = this.m_instance;
            tempReturn16 = Module1.DowncastToWindowLevelLookupTable((global::vtkObjectBase*)((void*)tempArg4));
            if ((((IntPtr)tempReturn16) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.WindowLevelLookupTableSetLevel(tempReturn16, level);
        }

        /// <summary>
        /// The int is passed as is; this wrapper does not limit it to 0 or 1.
        /// </summary>
        public unsafe void SetInverseVideo(int iv) {
            global::vtkWindowLevelLookupTable* tempReturn18;
            IntPtr tempArg5 = this.m_instance;
            tempReturn18 = Module1.DowncastToWindowLevelLookupTable((global::vtkObjectBase*)((void*)tempArg5));
            if ((((IntPtr)tempReturn18) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.WindowLevelLookupTableSetInverseVideo(tempReturn18, iv);
        }
        
        /// <summary>
        /// The Obsolete attribute makes each compiled call site raise a warning, but calls still
        /// reach the native setter. The four ints go in r, g, b, a order with no range check.
        /// </summary>
        [System.Obsolete("This method declared deprecated")]
        public unsafe void SetMinimumColor(int r, int g, int b, int a) {
            global::vtkWindowLevelLookupTable* tempReturn20;
            IntPtr tempArg6 = this.m_instance;
            tempReturn20 = Module1.DowncastToWindowLevelLookupTable((global::vtkObjectBase*)((void*)tempArg6));
            if ((((IntPtr)tempReturn20) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.WindowLevelLookupTableSetMinimumColor(tempReturn20, r, g, b, a);
        }
        
        /// <summary>
        /// Handled the same way as SetMinimumColor: a compile-time warning at call sites, then r,
        /// g, b and a passed unchanged in that order.
        /// </summary>
        [System.Obsolete("This method declared deprecated")]
        public unsafe void SetMaximumColor(int r, int g, int b, int a) {
            global::vtkWindowLevelLookupTable* tempReturn24;
            IntPtr tempArg7 = this.m_instance;
            tempReturn24 = Module1.DowncastToWindowLevelLookupTable((global::vtkObjectBase*)((void*)tempArg7));
            if ((((IntPtr)tempReturn24) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.WindowLevelLookupTableSetMaximumColor(tempReturn24, r, g, b, a);
        }

        /// <summary>
        /// Calls base(false), creates the native table and stores its address. If
        /// WindowLevelLookupTableNew or SetNativePointer throws, the finally block disposes the
        /// wrapper before the exception escapes.
        /// </summary>
        public unsafe vtkWindowLevelLookupTable() : 
                base(false) {
            bool tempArg9 = false;
            try {
                global::vtkWindowLevelLookupTable* tempReturn27;
                IntPtr tempReturn28;
                tempReturn27 = Module1.WindowLevelLookupTableNew();
                tempReturn28 = ((System.IntPtr)(((void*)tempReturn27)));
                SetNativePointer(tempReturn28);
                tempArg9 = true;
            }
            finally {
                if ((tempArg9 == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Hands the flag to the base constructor and creates no native table.
        /// </summary>
        public vtkWindowLevelLookupTable([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native address; NewInstance and SafeDownCast call it with bConst
        /// false.
        /// </summary>
        public vtkWindowLevelLookupTable(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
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
