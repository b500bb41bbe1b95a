/*
 * Binds a managed class to a native object through exported functions. Instance calls validate the
 * stored native pointer with ToNative before forwarding, and SafeDownCast and NewInstance wrap
 * returned pointers with bConst false. The parameterless constructor creates and stores a fresh
 * native object. Dispose always reaches the base Dispose, after an empty cleanup step when
 * disposing is true.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public class vtkOpenGLTexture : vtkTexture
	{
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkOpenGLTexture_GetClassName_02(void* a);
		/// <summary>
		/// Goes through ToNative first, so a pointer that fails the class-specific downcast throws
		/// ApplicationException before the name is read.
		/// </summary>
		public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkOpenGLTexture_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkOpenGLTexture_NewInstance_03(void* a);
        /// <summary>
        /// The new wrapper is built from the export's pointer with bConst false.
        /// </summary>
        public vtkOpenGLTexture NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkOpenGLTexture(new IntPtr(vtkOpenGLTexture_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkOpenGLTexture_SafeDownCast_05(void* o);
        /// <summary>
        /// Two downcasts run in order. Only a null from the first, generic one throws
        /// ApplicationException; the second one's result is wrapped as is.
        /// </summary>
        public static vtkOpenGLTexture SafeDownCast(vtkObject o)
        {
            unsafe
            {
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                return new vtkOpenGLTexture((new IntPtr(vtkOpenGLTexture_SafeDownCast_05(obj))), false);
            }
        }

        /// <summary>
        /// Every public instance method depends on this check, so a null class-specific downcast
        /// ends in ApplicationException rather than a native call.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkOpenGLTexture_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkOpenGLTexture_new_04();
        /// <summary>
        /// The finally block disposes the base only if an exception left bCreatedProperly false,
        /// which happens when creating or storing the native object throws.
        /// </summary>
        public vtkOpenGLTexture() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkOpenGLTexture_new_04());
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

        public vtkOpenGLTexture(bool donothing) : base(donothing) { }

        public vtkOpenGLTexture(System.IntPtr native, bool bConst) : base(native, bConst) { }

        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// base.Dispose(true) is in finally so it runs even if cleanup throws, and the return
        /// prevents a second base call with false.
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
