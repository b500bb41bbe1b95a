/*
 * Exposes version information plus the usual wrapper members for a native version object. The two
 * string getters are static and call Module1 directly without any native instance. Each converts
 * the returned char pointer into a managed string with Marshal.PtrToStringAnsi. The three numeric
 * getters return constants written in this code and make no native call. The instance members use
 * the same cast, check and call pattern on m_instance as the other wrappers.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkVersion : vtkObject {
        
        /// <summary>
        /// Casts m_instance to the version type, throwing ApplicationException on zero, then copies
        /// the native class name into a managed string.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkVersion* tempReturn0;
            IntPtr tempReturn1;
            sbyte* tempReturn2 = default(sbyte*);
            IntPtr tempArg0 = this.m_instance;
            tempReturn0 = Module1.DowncastToVersion((global::vtkObjectBase*)((void*)tempArg0));
            if ((((IntPtr)tempReturn0) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn2 = Module1.GetNativeClassName(((global::vtkObjectBase*)(tempReturn0)));
            tempReturn1 = ((System.IntPtr)(((void*)tempReturn2)));
            string tempReturn3 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn1);

            return tempReturn3;
        }

        /// <summary>
        /// Wraps the address returned by VersionNewInstance with bConst false.
        /// </summary>
        public unsafe vtkVersion NewInstance() {
            global::vtkVersion* tempReturn4;
            IntPtr tempReturn5;
            global::vtkVersion* tempReturn6 = default(global::vtkVersion*);
            IntPtr tempArg1 = this.m_instance;
            tempReturn4 = Module1.DowncastToVersion((global::vtkObjectBase*)((void*)tempArg1));
            if ((((IntPtr)tempReturn4) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn6 = Module1.VersionNewInstance(tempReturn4);
            tempReturn5 = ((System.IntPtr)(((void*)tempReturn6)));
            return new vtk.vtkVersion(tempReturn5, false);
        }

        public static unsafe vtkVersion SafeDownCast(vtkObject o) {
            global::vtkObject* tempReturn8;
            IntPtr tempReturn9;
            global::vtkVersion* tempReturn10 = default(global::vtkVersion*);
            // A null o throws NullReferenceException at this call. A zero result from the general
            // object cast throws ApplicationException.
            IntPtr tempArg2 = o.GetNativePointer();
            tempReturn8 = Module1.DowncastToObject(((global::vtkObjectBase*)(((void*)tempArg2))));
            if ((((IntPtr)tempReturn8) == ((IntPtr)0))) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn10 = Module1.DowncastToVersion(((global::vtkObjectBase*)(tempReturn8)));
            tempReturn9 = ((System.IntPtr)(((void*)tempReturn10)));
            return new vtk.vtkVersion(tempReturn9, false);
        }

        /// <summary>
        /// Needs no instance or cast: the static native call returns a char pointer, which is
        /// copied into a managed string.
        /// </summary>
        public static unsafe string GetVTKVersion() {
            IntPtr tempReturn13;
            sbyte* tempReturn14 = default(sbyte*);
            tempReturn14 = Module1.VersionGetVTKVersion();
            tempReturn13 = ((System.IntPtr)(((void*)tempReturn14)));
            string tempReturn15 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn13);
            return tempReturn15;
        }

        /// <summary>
        /// Returns a constant without a native call, so the result is the same whichever native
        /// library is loaded.
        /// </summary>
        public static int GetVTKMajorVersion() {
            int tempReturn16;
            tempReturn16 = 5;
            return tempReturn16;
        }

        /// <summary>
        /// Like the major number, this is a constant in this code and does not query native code.
        /// </summary>
        public static int GetVTKMinorVersion() {
            int tempReturn17;
            tempReturn17 = 4;
            return tempReturn17;
        }

        /// <summary>
        /// Also a constant with no native call.
        /// </summary>
        public static int GetVTKBuildVersion() {
            int tempReturn18;
            tempReturn18 = 2;
            return tempReturn18;
        }

        /// <summary>
        /// Works the same way as GetVTKVersion: a static native call whose char pointer is copied
        /// into a managed string.
        /// </summary>
        public static unsafe string GetVTKSourceVersion() {
            IntPtr tempReturn19;
            sbyte* tempReturn20 = default(sbyte*);
            tempReturn20 = Module1.VersionGetVTKSourceVersion();
            tempReturn19 = ((System.IntPtr)(((void*)tempReturn20)));
            string tempReturn21 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tempReturn19);
            return tempReturn21;
        }

        /// <summary>
        /// Calls base(false), creates the native version object and stores its address. The finally
        /// block disposes the wrapper if VersionNew or SetNativePointer throws before the flag is
        /// set.
        /// </summary>
        public unsafe vtkVersion() : 
                base(false) {
            bool tempArg2 = false;
            try {
                global::vtkVersion* tempReturn23;
                IntPtr tempReturn24;
                tempReturn23 = Module1.VersionNew();
                tempReturn24 = ((System.IntPtr)(((void*)tempReturn23)));
                SetNativePointer(tempReturn24);
                tempArg2 = true;
            }
            finally {
                if ((tempArg2 == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes the flag to the base constructor and allocates nothing natively.
        /// </summary>
        public vtkVersion([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native address; used with bConst false by NewInstance and
        /// SafeDownCast.
        /// </summary>
        public vtkVersion(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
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
