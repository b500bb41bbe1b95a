/*
 * Exposes a native object to managed code. Each public instance method takes the stored native
 * pointer, validates it through ToNative and forwards it to one export. GetProgram returns the
 * native identifier as a UInt32. The default constructor allocates the native object and stores
 * it, and the other constructors defer to the base. Dispose calls an empty cleanup method and then
 * the base Dispose in a finally block.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public class vtkGLSLShaderProgram : vtkShaderProgram
	{
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkGLSLShaderProgram_GetClassName_02(void* a);
		/// <summary>
		/// Throws ApplicationException through ToNative when the stored pointer does not downcast
		/// to this class. Otherwise it copies the returned ANSI text into a managed string.
		/// </summary>
		public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkGLSLShaderProgram_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShaderProgram_NewInstance_03(void* a);
        /// <summary>
        /// Each call yields a new wrapper around the pointer the export returns, created with
        /// bConst false.
        /// </summary>
        public vtkGLSLShaderProgram NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkGLSLShaderProgram(new IntPtr(vtkGLSLShaderProgram_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShaderProgram_SafeDownCast_05(void* o);
        /// <summary>
        /// Only the generic downcast result is checked, and a null there throws
        /// ApplicationException. Whatever the class-specific downcast returns is then wrapped with
        /// bConst false.
        /// </summary>
        public static vtkGLSLShaderProgram SafeDownCast(vtkObject o)
        {
            unsafe
            {
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                return new vtkGLSLShaderProgram((new IntPtr(vtkGLSLShaderProgram_SafeDownCast_05(obj))), false);
            }
        }

        /// <summary>
        /// Acts as the gate for every public instance method of this class: a null from the
        /// class-specific downcast becomes an ApplicationException.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkGLSLShaderProgram_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
		private unsafe static extern UInt32 vtkGLSLShaderProgram_GetProgram_09(void* a);

        /// <summary>
        /// The export already returns UInt32, so the cast leaves the value unchanged.
        /// </summary>
        public UInt32 GetProgram()
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                return (UInt32)(vtkGLSLShaderProgram_GetProgram_09(ToNative(tempNative)));
            }
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShaderProgram_new_07();
        /// <summary>
        /// Any exception from creating or storing the native object leaves bCreatedProperly false.
        /// The finally block then disposes the base before the exception leaves the constructor.
        /// </summary>
        public vtkGLSLShaderProgram() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkGLSLShaderProgram_new_07());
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

        public vtkGLSLShaderProgram(bool donothing) : base(donothing) { }

        public vtkGLSLShaderProgram(System.IntPtr native, bool bConst) : base(native, bConst) { }
		
        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// The try/finally guarantees base.Dispose(true) after the cleanup step. The early return
        /// keeps the disposing path from also reaching base.Dispose(false).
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
