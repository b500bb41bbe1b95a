/*
 * Wraps a native XML file output window. On top of vtkFileOutputWindow it adds only the members
 * needed to identify, create and cast it. Its instance members cast m_instance to the native XML
 * output-window type and throw ApplicationException if the cast gives zero. SafeDownCast returns
 * null when an object is not of this type. The parameterless constructor creates the native object
 * and disposes the wrapper if that setup fails.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkXMLFileOutputWindow : vtkFileOutputWindow {
        
        /// <summary>
        /// After the cast check, the native name pointer is copied into a managed string by
        /// Marshal.PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkXMLFileOutputWindow* tempReturn0;
            IntPtr tempReturn1;
            sbyte* tempReturn2 = default(sbyte*);
            IntPtr tempArg0 = this.m_instance;
            tempReturn0 = Module1.DowncastToXMLFileOutputWindow((global::vtkObjectBase*)((void*)tempArg0));
            if ((((IntPtr)tempReturn0) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn2 = Module1.GetNativeClassName(((global::vtkObjectBase*)(tempReturn0)));
            tempReturn1 = ((System.IntPtr)(((void*)tempReturn2)));
            string tempReturn3 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);

            return tempReturn3;
        }
        
        /// <summary>
        /// Wraps the address returned by XMLFileOutputWindowNewInstance with bConst false.
        /// </summary>
        public unsafe vtkXMLFileOutputWindow NewInstance() {
            global::vtkXMLFileOutputWindow* tempReturn4;
            IntPtr tempReturn5;
            global::vtkXMLFileOutputWindow* tempReturn6 = default(global::vtkXMLFileOutputWindow*);
            IntPtr tempArg1 = this.m_instance;
            tempReturn4 = Module1.DowncastToXMLFileOutputWindow((global::vtkObjectBase*)((void*)tempArg1));
            if ((((IntPtr)tempReturn4) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn6 = Module1.XMLFileOutputWindowNewInstance(tempReturn4);
            tempReturn5 = ((System.IntPtr)(((void*)tempReturn6)));
            return new vtk.vtkXMLFileOutputWindow(tempReturn5, false);
        }

        /// <summary>
        /// A null o throws NullReferenceException. A failed cast to this type returns null.
        /// </summary>
        public static unsafe vtkXMLFileOutputWindow SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn8;
            IntPtr tempReturn9;
            global::vtkXMLFileOutputWindow* tempReturn10 = default(global::vtkXMLFileOutputWindow*);
            IntPtr tempArg2 = o.GetNativePointer();
            // Only a zero from this general cast throws. Example: for an o that wraps some other
            // output window type, this succeeds and the type-specific cast below gives zero,
            // leading to a null return.
            tempReturn8 = Module1.DowncastToObject(((global::vtkObjectBase*)(((void*)tempArg2))));
            if ((((IntPtr)tempReturn8) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn10 = Module1.DowncastToXMLFileOutputWindow(((global::vtkObjectBase*)(tempReturn8)));
            if ((((IntPtr)tempReturn10) == ((IntPtr)0))) {
                return null;
            }
            tempReturn9 = ((System.IntPtr)(((void*)tempReturn10)));
            return new vtk.vtkXMLFileOutputWindow(tempReturn9, false);
        }

        /// <summary>
        /// Calls base(false), then creates the native object and stores its address. The flag
        /// guards the finally block so the wrapper is disposed only when XMLFileOutputWindowNew or
        /// SetNativePointer throws.
        /// </summary>
        public unsafe vtkXMLFileOutputWindow() : 
                base(false) {
            bool tempArg4 = false;
            try {
                global::vtkXMLFileOutputWindow* tempReturn13;
                IntPtr tempReturn14;
                tempReturn13 = Module1.XMLFileOutputWindowNew();
                tempReturn14 = ((System.IntPtr)(((void*)tempReturn13)));
                SetNativePointer(tempReturn14);
                tempArg4 = true;
            }
            finally {
                if ((tempArg4 == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to the base constructor without creating a native object.
        /// </summary>
        public vtkXMLFileOutputWindow([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native address; used with bConst false by NewInstance and
        /// SafeDownCast.
        /// </summary>
        public vtkXMLFileOutputWindow(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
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
