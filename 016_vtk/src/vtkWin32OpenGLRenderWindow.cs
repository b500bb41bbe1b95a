/*
 * Exposes a native object to managed code through exported functions. GetClassName, NewInstance,
 * ResumeScreenRendering and Clean each validate the stored native pointer with ToNative and
 * forward it, and SafeDownCast builds a wrapper from a vtkObject. ResumeScreenRendering and Clean
 * take no arguments and return nothing, so their effects are entirely on the native side. The
 * parameterless constructor creates the native object, and Dispose runs an empty cleanup step and
 * then the base Dispose.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public class vtkWin32OpenGLRenderWindow : vtkOpenGLRenderWindow
	{
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkWin32OpenGLRenderWindow_GetClassName_02(void* a);
		/// <summary>
		/// PtrToStringAnsi copies the returned ANSI pointer into a managed string.
		/// </summary>
		public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkWin32OpenGLRenderWindow_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkWin32OpenGLRenderWindow_NewInstance_03(void* a);
        /// <summary>
        /// The export's result is wrapped in a new object with bConst false.
        /// </summary>
        public vtkWin32OpenGLRenderWindow NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkWin32OpenGLRenderWindow(new IntPtr(vtkWin32OpenGLRenderWindow_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkWin32OpenGLRenderWindow_SafeDownCast_05(void* o);
        /// <summary>
        /// A null o throws NullReferenceException, and a null generic downcast throws
        /// ApplicationException. The class-specific downcast's result then goes into the new
        /// wrapper as returned.
        /// </summary>
        public static vtkWin32OpenGLRenderWindow SafeDownCast(vtkObject o)
        {
            unsafe
            {
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                return new vtkWin32OpenGLRenderWindow((new IntPtr(vtkWin32OpenGLRenderWindow_SafeDownCast_05(obj))), false);
            }
        }

        /// <summary>
        /// Rejects, with ApplicationException, any pointer for which the class-specific downcast
        /// returns null. As a result, the instance methods' exports only receive pointers it
        /// accepted.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkWin32OpenGLRenderWindow_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
		private unsafe static extern void vtkWin32OpenGLRenderWindow_ResumeScreenRendering_09(void* a);
		/// <summary>
		/// Validates the pointer and calls the export; nothing is passed or returned besides the
		/// object pointer.
		/// </summary>
		public void ResumeScreenRendering()
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                vtkWin32OpenGLRenderWindow_ResumeScreenRendering_09(ToNative(tempNative));
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
		private unsafe static extern void vtkWin32OpenGLRenderWindow_Clean_10(void* a);
		/// <summary>
		/// Has the same forwarding shape as ResumeScreenRendering: the validated pointer is the
		/// only argument.
		/// </summary>
		public void Clean()
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                vtkWin32OpenGLRenderWindow_Clean_10(ToNative(tempNative));
            }
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkWin32OpenGLRenderWindow_new_07();
        /// <summary>
        /// If creating or storing the native object throws, bCreatedProperly stays false and the
        /// finally block disposes the base before the exception escapes.
        /// </summary>
        public vtkWin32OpenGLRenderWindow() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkWin32OpenGLRenderWindow_new_07());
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

        public vtkWin32OpenGLRenderWindow(bool donothing) : base(donothing) { }

        public vtkWin32OpenGLRenderWindow(System.IntPtr native, bool bConst) : base(native, bConst) { }
		
        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// With disposing true, base.Dispose(true) sits in finally after cleanup and is followed by
        /// return, so exactly one base call runs on each path.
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
