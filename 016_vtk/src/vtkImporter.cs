/*
 * Wraps a native importer object in a managed class. Each method converts m_instance through
 * Module1.acs and throws ApplicationException if the result is null. It then forwards the call:
 * Read goes to acw, Update goes to acv, and NewInstance wraps acu's pointer. No data is passed or
 * returned by Read or Update; their effects stay in the native object.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    [StructLayout(LayoutKind.Sequential)]
    public class vtkImporter : vtkObject
    {
        #region Methods

        /// <summary>
        /// Copies the ANSI string from om into a managed string; a null pointer from om yields
        /// null.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkImporter* cppRet = Module1.acs((global::vtkObjectBase*)m_instance.ToPointer());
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
        /// Each call produces a separate managed wrapper with bConst false.
        /// </summary>
        public unsafe vtkImporter NewInstance()
        {
            global::vtkImporter* cppRet = Module1.acs((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImporter* cppRetDREFp = Module1.acu(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            vtkImporter cppRetMarshaled = new vtkImporter(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Takes no arguments and returns nothing, so failures inside acw are not reported through
        /// a return value here.
        /// </summary>
        public unsafe void Read()
        {
            global::vtkImporter* _self = Module1.acs((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.acw(_self);
        }
        /// <summary>
        /// Forwards to acv; like Read, it takes no arguments and returns nothing.
        /// </summary>
        public unsafe void Update()
        {
            global::vtkImporter* _self = Module1.acs((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.acv(_self);
        }

        /// <summary>
        /// The value ox returns is attached with SetNativePointer. If that throws, tookMemory stays
        /// false and Dispose(true) cleans up.
        /// </summary>
        public unsafe vtkImporter() : base(false)
        {
            bool tookMemory = false;
            try
            {
                IntPtr ret = new IntPtr(Module1.ox());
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

        public vtkImporter([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
            // Needed to for proper inheriance
        }

        public vtkImporter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
        /// Nothing is released at this level; base.Dispose receives the same flag.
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
