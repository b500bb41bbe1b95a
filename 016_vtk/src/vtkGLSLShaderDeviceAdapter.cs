/*
 * Gives managed code a handle on a native object. Instance methods pass the stored native pointer
 * through ToNative, which rejects pointers that do not downcast to this class, before calling the
 * matching export. Objects come from three constructors (fresh native object, flag only, or an
 * existing pointer), from NewInstance, or from SafeDownCast, and each wrapper built from a
 * returned pointer gets bConst false. Dispose runs a local cleanup step that is empty and then the
 * base Dispose.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public class vtkGLSLShaderDeviceAdapter : vtkShaderDeviceAdapter
	{
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkGLSLShaderDeviceAdapter_GetClassName_02(void* a);
		/// <summary>
		/// PtrToStringAnsi copies the native char pointer into a new managed string; a zero pointer
		/// would give null.
		/// </summary>
		public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkGLSLShaderDeviceAdapter_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShaderDeviceAdapter_NewInstance_03(void* a);
        /// <summary>
        /// The exported call's pointer is wrapped as returned, with bConst false.
        /// </summary>
        public vtkGLSLShaderDeviceAdapter NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkGLSLShaderDeviceAdapter(new IntPtr(vtkGLSLShaderDeviceAdapter_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShaderDeviceAdapter_SafeDownCast_05(void* o);
        /// <summary>
        /// Runs two downcasts in order: the generic one on the object's pointer, then the
        /// class-specific one on its result.
        /// </summary>
        public static vtkGLSLShaderDeviceAdapter SafeDownCast(vtkObject o)
        {
            unsafe
            {
                // o must not be null. If the generic downcast yields null, this throws
                // ApplicationException; if the downcast to this class does, null is returned.
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                void* cast = vtkGLSLShaderDeviceAdapter_SafeDownCast_05(obj);
                if (cast == null)
                {
                    return null;
                }
                return new vtkGLSLShaderDeviceAdapter(new IntPtr(cast), false);
            }
        }

        /// <summary>
        /// Throws ApplicationException rather than returning null, so callers can hand the result
        /// straight to an export.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkGLSLShaderDeviceAdapter_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkGLSLShaderDeviceAdapter_new_04();
        /// <summary>
        /// If the native constructor call or SetNativePointer throws, bCreatedProperly is still
        /// false and the finally block disposes the base. On success the finally block does
        /// nothing.
        /// </summary>
        public vtkGLSLShaderDeviceAdapter() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkGLSLShaderDeviceAdapter_new_04());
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

        public vtkGLSLShaderDeviceAdapter(bool donothing) : base(donothing) { }

        public vtkGLSLShaderDeviceAdapter(System.IntPtr native, bool bConst) : base(native, bConst) { }
		
        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// Cleanup and base disposal are split by try/finally, so base.Dispose(true) runs even if
        /// cleanup throws. With disposing false, only base.Dispose(false) runs.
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
