/*
 * Wraps a native object. GetClassName and NewInstance forward the stored native pointer to
 * exported functions after ToNative validates it, and SafeDownCast turns a vtkObject into this
 * wrapper type. The parameterless constructor allocates the native object and records it with
 * SetNativePointer, and the flag and pointer constructors defer to the base. Dispose runs an empty
 * cleanup step before the base Dispose.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
    public class vtkWin32RenderWindowInteractor : vtkRenderWindowInteractor
    {
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkWin32RenderWindowInteractor_GetClassName_02(void* a);
        /// <summary>
        /// ToNative throws ApplicationException for a pointer the class-specific downcast rejects.
        /// Otherwise the returned ANSI text becomes a managed string.
        /// </summary>
        public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkWin32RenderWindowInteractor_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkWin32RenderWindowInteractor_NewInstance_03(void* a);
        /// <summary>
        /// Returns a new wrapper around the export's pointer, with bConst false.
        /// </summary>
        public vtkWin32RenderWindowInteractor NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkWin32RenderWindowInteractor(new IntPtr(vtkWin32RenderWindowInteractor_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkWin32RenderWindowInteractor_SafeDownCast_05(void* o);
        /// <summary>
        /// Only the generic downcast is checked for null, and a null there throws
        /// ApplicationException. The class-specific result is wrapped with bConst false as it comes
        /// back.
        /// </summary>
        public static vtkWin32RenderWindowInteractor SafeDownCast(vtkObject o)
        {
            unsafe
            {
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                return new vtkWin32RenderWindowInteractor((new IntPtr(vtkWin32RenderWindowInteractor_SafeDownCast_05(obj))), false);
            }
        }

        /// <summary>
        /// Serves as the single check that all public instance methods share before calling an
        /// export.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkWin32RenderWindowInteractor_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkWin32RenderWindowInteractor_new_04();
        /// <summary>
        /// The finally block disposes the base only when an exception kept bCreatedProperly false,
        /// that is, when native creation or SetNativePointer threw.
        /// </summary>
        public vtkWin32RenderWindowInteractor() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkWin32RenderWindowInteractor_new_04());
                    this.SetNativePointer(native);
                }

                bCreatedProperly = true;
            }
            finally {
                if (bCreatedProperly == false) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// The bool is passed to the base unchanged; no native object is created here.
        /// </summary>
        public vtkWin32RenderWindowInteractor(bool donothing) : base(donothing) { }

        public vtkWin32RenderWindowInteractor(System.IntPtr native, bool bConst) : base(native, bConst) { }
		
        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// base.Dispose(true) runs in finally even if cleanup throws, and the return keeps that
        /// path from reaching base.Dispose(false).
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (disposing == true) {
                try {
                    // Cleanup here...
                    this.DisposeAllocatedResources();
                }
                finally {
                    base.Dispose(true);
                }
                return;
            }

            base.Dispose(false);
        }
    }
}
