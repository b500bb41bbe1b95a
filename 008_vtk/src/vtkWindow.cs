/*
 * Wraps a native window object. Besides the constructor, three members reach native code: reading
 * the class name, creating a new instance and setting the tile scale. Each of these casts
 * m_instance to the native window type and throws ApplicationException on a zero result before
 * calling into Module1. The wrapper keeps no window state; every setting goes straight to the
 * native object.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkWindow : vtkObject {
        
        /// <summary>
        /// After the cast check, the native class name is copied into a managed string.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkWindow* tempReturn0;
            IntPtr tempReturn1;
            sbyte* tempReturn2 = default(sbyte*);
            IntPtr tempArg0 = this.m_instance;
            tempReturn0 = Module1.DowncastToWindow((global::vtkObjectBase*)((void*)tempArg0));
            if ((((IntPtr)tempReturn0) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn2 = Module1.GetNativeClassName(((global::vtkObjectBase*)(tempReturn0)));
            tempReturn1 = ((System.IntPtr)(((void*)tempReturn2)));
            string tempReturn3 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);

            return tempReturn3;
        }

        /// <summary>
        /// Wraps the address returned by WindowNewInstance with bConst false.
        /// </summary>
        public unsafe vtkWindow NewInstance() {
            global::vtkWindow* tempReturn4;
            IntPtr tempReturn5;
            global::vtkWindow* tempReturn6 = default(global::vtkWindow*);
            IntPtr tempArg1 = this.m_instance;
            tempReturn4 = Module1.DowncastToWindow((global::vtkObjectBase*)((void*)tempArg1));
            if ((((IntPtr)tempReturn4) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn6 = Module1.WindowNewInstance(tempReturn4);
            tempReturn5 = ((System.IntPtr)(((void*)tempReturn6)));
            return new vtk.vtkWindow(tempReturn5, false);
        }
        
        /// <summary>
        /// The scale is forwarded unchanged; zero or negative values are not rejected in this
        /// wrapper.
        /// </summary>
        public unsafe void SetTileScale(int s) {
            global::vtkWindow* tempReturn8;
            IntPtr tempArg2 = this.m_instance;
            tempReturn8 = Module1.DowncastToWindow((global::vtkObjectBase*)((void*)tempArg2));
            if ((((IntPtr)tempReturn8) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.WindowSetTileScale(tempReturn8, s);
        }

        /// <summary>
        /// Calls base(false), creates the native window and stores its address. The finally block
        /// disposes the wrapper if WindowNew or SetNativePointer throws before the flag is set.
        /// </summary>
        public unsafe vtkWindow() : 
                base(false) {
            bool tempArg4 = false;
            try {
                global::vtkWindow* tempReturn10;
                IntPtr tempReturn11;
                tempReturn10 = Module1.WindowNew();
                tempReturn11 = ((System.IntPtr)(((void*)tempReturn10)));
                SetNativePointer(tempReturn11);
                tempArg4 = true;
            }
            finally {
                if ((tempArg4 == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to the base constructor and creates no native window.
        /// </summary>
        public vtkWindow([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native address, as NewInstance does with bConst false.
        /// </summary>
        public vtkWindow(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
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
