/*
 * Forwards calls to a native object that keeps entries looked up by name. RemoveUniform and Send
 * pass a name as a temporary ANSI copy. Start, IsAtEnd, GetCurrentName, SendCurrentUniform and
 * Next only forward to the native object, so any traversal position they share lives there, not in
 * this wrapper, which holds no fields. DeepCopy hands another wrapper's native pointer to the
 * native side. Every exported instance call first validates pointers through ToNative; the
 * parameterless constructor creates the native object, and Dispose ends in the base Dispose.
 */
namespace vtk
{
	using System;
	using System.Runtime.InteropServices;
	
	public class vtkUniformVariables : vtkObject
	{
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkUniformVariables_GetClassName_02(void* a);
		/// <summary>
		/// Copies the ANSI class name returned by the export into a managed string.
		/// </summary>
		public string GetClassName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkUniformVariables_GetClassName_02(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkUniformVariables_NewInstance_03(void* a);
        /// <summary>
        /// Wraps the export's returned pointer in a new wrapper with bConst false.
        /// </summary>
        public vtkUniformVariables NewInstance()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                return new vtkUniformVariables(new IntPtr(vtkUniformVariables_NewInstance_03(ToNative(o))), false);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkObject_SafeDownCast_01(void* o);
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkUniformVariables_SafeDownCast_05(void* o);
        /// <summary>
        /// A failed generic downcast throws ApplicationException, whereas a failed downcast to this
        /// class returns null, so the result can be null.
        /// </summary>
        public static vtkUniformVariables SafeDownCast(vtkObject o)
        {
            unsafe
            {
                void* obj = vtkObject_SafeDownCast_01(o.GetNativePointer().ToPointer());
                if (obj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                void* cast = vtkUniformVariables_SafeDownCast_05(obj);
                if (cast == null)
                {
                    return null;
                }
                return new vtkUniformVariables(new IntPtr(cast), false);
            }
        }

        /// <summary>
        /// Used by every exported instance call, and by DeepCopy for the other object. Throws
        /// ApplicationException when the class-specific downcast gives null.
        /// </summary>
        private static unsafe void* ToNative(IntPtr instance)
        {
            void* native = vtkUniformVariables_SafeDownCast_05(instance.ToPointer());
            if (native == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return native;
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void vtkUniformVariables_RemoveUniform_08(void* a, void* p0);
        /// <summary>
        /// The name is copied into unmanaged ANSI memory, passed as a char pointer and freed right
        /// after the export returns. A null name gives a zero pointer from StringToHGlobalAnsi,
        /// which is passed through.
        /// </summary>
        public void RemoveUniform(string name)
        {
            IntPtr my_name = Marshal.StringToHGlobalAnsi(name);
            unsafe 
            {
                IntPtr tempname = my_name;
                sbyte* pname = (sbyte*) tempname.ToPointer();
                IntPtr tempNative = GetNativePointer();
                vtkUniformVariables_RemoveUniform_08(ToNative(tempNative), pname);
                Marshal.FreeHGlobal(new IntPtr(pname));
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void vtkUniformVariables_Send_09(void* a, void* p0, int p1);
        /// <summary>
        /// Marshals name the same way as RemoveUniform, passes uniformIndex unchanged and frees the
        /// ANSI copy after the call returns.
        /// </summary>
        public void Send(string name, int uniformIndex)
        {
            IntPtr my_name = Marshal.StringToHGlobalAnsi(name);
            unsafe 
            {
                IntPtr tempname = my_name;
                sbyte* pname = (sbyte*) tempname.ToPointer();
                IntPtr tempNative = GetNativePointer();
                vtkUniformVariables_Send_09(ToNative(tempNative), pname, uniformIndex);
                Marshal.FreeHGlobal(new IntPtr(pname));
            }
		}

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void vtkUniformVariables_Start_10(void* a);
        /// <summary>
        /// Forwards with no arguments. The wrapper stores no position, so everything this call sets
        /// up stays in the native object.
        /// </summary>
        public void Start()
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                vtkUniformVariables_Start_10(ToNative(tempNative));
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern byte vtkUniformVariables_IsAtEnd_11(void* a);
        /// <summary>
        /// Converts the native byte result to bool: 0 gives false and any other value, such as 1,
        /// gives true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public bool IsAtEnd()
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                return (vtkUniformVariables_IsAtEnd_11(ToNative(tempNative)) != 0);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern sbyte* vtkUniformVariables_GetCurrentName_14(void* a);
        /// <summary>
        /// The returned char pointer is copied into a managed string; PtrToStringAnsi returns null
        /// if the export gives a zero pointer.
        /// </summary>
        public string GetCurrentName()
        {
            IntPtr o = this.GetNativePointer();
            unsafe
            {
                IntPtr ret = new IntPtr(vtkUniformVariables_GetCurrentName_14(ToNative(o)));
                return Marshal.PtrToStringAnsi(ret);
            }
        }

		[DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void vtkUniformVariables_SendCurrentUniform_16(void* a, int p0);

        /// <summary>
        /// Passes uniformIndex to the native side unchanged, along with the validated pointer.
        /// </summary>
        public void SendCurrentUniform(int uniformIndex)
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                vtkUniformVariables_SendCurrentUniform_16(ToNative(tempNative), uniformIndex);
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void vtkUniformVariables_Next_17(void* a);

        /// <summary>
        /// Forwards with no arguments and returns nothing, so whatever state it changes belongs to
        /// the native object.
        /// </summary>
        public void Next()
        {
            unsafe
            {
                IntPtr tempNative = this.GetNativePointer();
                vtkUniformVariables_Next_17(ToNative(tempNative));
            }
        }

        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void vtkUniformVariables_DeepCopy_19(void* a, void* p0);
        /// <summary>
        /// other is validated through ToNative before this object is. A null other throws
        /// NullReferenceException and a mismatched other throws ApplicationException, both before
        /// the export runs.
        /// </summary>
        public void DeepCopy(vtkUniformVariables other)
        {
            unsafe
            {
                IntPtr tempother = other.GetNativePointer();
                void* pother = ToNative(tempother);
                IntPtr tempNative = GetNativePointer();
                vtkUniformVariables_DeepCopy_19(ToNative(tempNative), pother);
            }
        }

        // Constructors and Destructors
        [DllImport(vtkUtils.LibraryName, CharSet=CharSet.Ansi, CallingConvention = CallingConvention.StdCall)]
        private unsafe static extern void* vtkUniformVariables_new_05();
        /// <summary>
        /// bCreatedProperly is set only after SetNativePointer, so the finally block disposes the
        /// base exactly when creating or storing the native object threw.
        /// </summary>
        public vtkUniformVariables() : base(false)
        {
            bool bCreatedProperly = false;
            try
            {
                unsafe
                {
                    IntPtr native = new IntPtr(vtkUniformVariables_new_05());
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

        public vtkUniformVariables(bool donothing) : base(donothing) { }

        public vtkUniformVariables(System.IntPtr native, bool bConst) : base(native, bConst) { }
		
        private void DisposeAllocatedResources() 
        {
        }

        /// <summary>
        /// The cleanup call and base.Dispose(true) are joined by try/finally, so the base is
        /// disposed even if cleanup throws. With disposing false, the method goes straight to
        /// base.Dispose(false).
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
