/*
 * Lets managed code create, query and downcast a native object. Each public instance method
 * validates the stored native pointer with ToNative and then calls the matching export. The
 * parameterless constructor builds the native object and stores its pointer, and the other two
 * constructors go straight to the base. Dispose ends in the base Dispose whatever the empty
 * cleanup step does.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public class vtkOpenGLFreeTypeTextMapper : vtkTextMapper
	{
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkOpenGLFreeTypeTextMapper_GetClassName_02(void* a);
		/// <summary>
		/// The ANSI string returned by the export is copied into a managed string; the native
		/// buffer itself is not freed here.
		/// </summary>
		public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkOpenGLFreeTypeTextMapper_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkOpenGLFreeTypeTextMapper_NewInstance_03(void* a);
        /// <summary>
        /// Wraps the export's returned pointer with bConst false.
        /// </summary>
        public vtkOpenGLFreeTypeTextMapper NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkOpenGLFreeTypeTextMapper(new IntPtr(vtkOpenGLFreeTypeTextMapper_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkOpenGLFreeTypeTextMapper_SafeDownCast_05(void* o);
        /// <summary>
        /// A null o throws NullReferenceException, and a null generic downcast throws
        /// ApplicationException. The class-specific result is wrapped without a further check.
        /// </summary>
        public static vtkOpenGLFreeTypeTextMapper SafeDownCast(vtkObject o)
        {
            unsafe
            {
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                return new vtkOpenGLFreeTypeTextMapper((new IntPtr(vtkOpenGLFreeTypeTextMapper_SafeDownCast_05(obj))), false);
            }
        }

        /// <summary>
        /// Turns a stored pointer into one this class's exports accept, throwing
        /// ApplicationException when the class-specific downcast gives null.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkOpenGLFreeTypeTextMapper_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkOpenGLFreeTypeTextMapper_new_04();
        /// <summary>
        /// bCreatedProperly is set last, so the finally block disposes the base only when native
        /// creation or SetNativePointer threw.
        /// </summary>
        public vtkOpenGLFreeTypeTextMapper() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkOpenGLFreeTypeTextMapper_new_04());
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

        public vtkOpenGLFreeTypeTextMapper(bool donothing) : base(donothing) { }

        public vtkOpenGLFreeTypeTextMapper(System.IntPtr native, bool bConst) : base(native, bConst) { }
		
        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// With disposing true, cleanup runs, then base.Dispose(true) runs in finally, and the
        /// method returns. With disposing false, cleanup is skipped and base.Dispose(false) runs.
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
