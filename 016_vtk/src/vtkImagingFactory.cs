/*
 * Wraps a native imaging factory object in a managed class. Each instance method converts
 * m_instance through Module1.acm and throws ApplicationException on null before forwarding.
 * CreateInstance and the UseMesaClasses pair are static: they call native code directly, without
 * any instance or conversion step. Strings are marshalled as ANSI in both directions, and returned
 * native objects get new wrappers with bConst false.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    [StructLayout(LayoutKind.Sequential)]
    public class vtkImagingFactory : vtkObject
    {
        #region Methods

        /// <summary>
        /// Converts through acm, then copies the ANSI string om returns into a managed string. A
        /// null pointer there gives a null string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkImagingFactory* cppRet = Module1.acm((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* cppRetDREFp = Module1.om((global::vtkObjectBase*)cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            System.String cppRetMarshaled = Marshal.PtrToStringAnsi(cppRetIntPtr);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Returns a new wrapper around acn's pointer on every call.
        /// </summary>
        public unsafe vtkImagingFactory NewInstance()
        {
            global::vtkImagingFactory* cppRet = Module1.acm((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImagingFactory* cppRetDREFp = Module1.acn(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            vtkImagingFactory cppRetMarshaled = new vtkImagingFactory(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Hides the base SafeDownCast. o must not be null, and a null result after pp throws.
        /// </summary>
        public static unsafe new vtkImagingFactory SafeDownCast(vtkObject o)
        {
            global::vtkObjectBase* o_cppManaged = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
            global::vtkObject* o_Marshaled = Module1.pp(o_cppManaged);
            if (null == o_Marshaled)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImagingFactory* cppRet = Module1.acm((global::vtkObjectBase*)o_Marshaled);
            IntPtr cppRetIntPtr = new IntPtr(cppRet);
            vtkImagingFactory cppRetMarshaled = new vtkImagingFactory(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// arg0 is copied into an unmanaged ANSI buffer that is freed right after acp returns, so
        /// the buffer exists only for that call. A null arg0 becomes IntPtr.Zero, so acp receives a
        /// null pointer. The result is wrapped as a plain vtkObject, not as a more specific type.
        /// </summary>
        public static unsafe vtkObject CreateInstance(string arg0)
        {
            IntPtr arg0IntPtr = Marshal.StringToHGlobalAnsi(arg0);
            sbyte* arg0_Marshaled = (sbyte*)arg0IntPtr.ToPointer();
            global::vtkObject* cppRet = Module1.acp(arg0_Marshaled);
            IntPtr arg0_Ptr = new IntPtr(arg0_Marshaled);
            Marshal.FreeHGlobal(arg0_Ptr);
            IntPtr cppRetIntPtr = new IntPtr(cppRet);
            vtkObject cppRetMarshaled = new vtkObject(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Static: the int goes to acq with no instance involved.
        /// </summary>
        public static unsafe void SetUseMesaClasses(int use)
        {
            Module1.acq(use);
        }
        public static unsafe int GetUseMesaClasses()
        {
            int cppRet = Module1.acr();
            return cppRet;
        }

        /// <summary>
        /// Attaches the value from aco. If attaching fails, Dispose(true) runs before the exception
        /// propagates.
        /// </summary>
        public unsafe vtkImagingFactory() : base(false)
        {
            bool tookMemory = false;
            try
            {
                IntPtr ret = new IntPtr(Module1.aco());
                SetNativePointer(ret);
                tookMemory = true;
            }
            finally
            {
                if (!tookMemory)
                    Dispose(true);
            }
        }

        #endregion

        #region Constructors

        public vtkImagingFactory([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
            // Needed to for proper inheriance
        }

        public vtkImagingFactory(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
            // Needed to for proper inheriance
        }

        void Construct()
        {
        }

        #endregion

        #region Protected Methods

        /// <summary>
        /// No resources of its own; both paths defer to base.Dispose with the same flag.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }

        #endregion
    }
}
