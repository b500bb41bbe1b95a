/*
 * Wraps a native object behind a managed class. Each public instance method reads the stored
 * native pointer, checks it with ToNative, forwards it to an exported function and converts the
 * result: an ANSI name becomes a managed string, and a UInt32 handle comes back unchanged. The
 * parameterless constructor creates the native object, while the other two constructors hand a
 * flag or an existing pointer to the base class.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public class vtkGLSLShader : vtkShader
	{
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkGLSLShader_GetClassName_02(void* a);
		/// <summary>
		/// ToNative runs before the export, so a native object of another class throws
		/// ApplicationException. Otherwise the returned char pointer is copied into a managed
		/// string.
		/// </summary>
		public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkGLSLShader_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShader_NewInstance_03(void* a);
        /// <summary>
        /// Wraps the pointer the export returns in a new wrapper with bConst false.
        /// </summary>
        public vtkGLSLShader NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkGLSLShader(new IntPtr(vtkGLSLShader_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShader_SafeDownCast_05(void* o);
        /// <summary>
        /// A null o throws NullReferenceException, and a failed generic downcast throws
        /// ApplicationException. A failed downcast to this class returns null instead.
        /// </summary>
        public static vtkGLSLShader SafeDownCast(vtkObject o)
        {
            unsafe
            {
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                void* cast = vtkGLSLShader_SafeDownCast_05(obj);
                if (cast == null)
                {
                    return null;
                }
                return new vtkGLSLShader(new IntPtr(cast), false);
            }
        }

        /// <summary>
        /// Every public instance method routes through this check, so none reaches its export with
        /// a pointer that the class-specific downcast rejects.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkGLSLShader_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
		private unsafe static extern UInt32 vtkGLSLShader_GetHandle_11(void* a);
		/// <summary>
		/// Forwards the handle exactly as the native side returns it, with no conversion.
		/// </summary>
		public UInt32 GetHandle()
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                return (vtkGLSLShader_GetHandle_11(ToNative(tempNative)));
            }
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShader_new_07();
        /// <summary>
        /// bCreatedProperly turns true only after SetNativePointer returns. If creating or storing
        /// the native object throws, the finally block disposes the base before the exception
        /// propagates.
        /// </summary>
        public vtkGLSLShader() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkGLSLShader_new_07());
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

        public vtkGLSLShader(bool donothing) : base(donothing) { }

        public vtkGLSLShader(System.IntPtr native, bool bConst) : base(native, bConst) { }
		
        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// base.Dispose(true) sits in finally, so it runs even if the empty local cleanup throws.
        /// The return stops base.Dispose(false) from running as well.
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
