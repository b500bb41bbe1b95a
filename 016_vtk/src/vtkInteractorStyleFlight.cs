/*
 * Wraps a native flight-style interactor style object and adds no members beyond naming, copying,
 * down-casting and construction; all other behavior comes from vtkInteractorStyle. Each method
 * converts a native pointer through Module1.ads and throws ApplicationException if the result is
 * null. Native pointers returned to the caller get new wrappers with bConst false.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    [StructLayout(LayoutKind.Sequential)]
    public class vtkInteractorStyleFlight : vtkInteractorStyle
    {
        #region Methods

        /// <summary>
        /// Copies om's ANSI string after the ads conversion; a null from om gives a null string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkInteractorStyleFlight* cppRet = Module1.ads((global::vtkObjectBase*)m_instance.ToPointer());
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
        /// Each call wraps adt's pointer in a new managed object.
        /// </summary>
        public unsafe vtkInteractorStyleFlight NewInstance()
        {
            global::vtkInteractorStyleFlight* cppRet = Module1.ads((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkInteractorStyleFlight* cppRetDREFp = Module1.adt(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            vtkInteractorStyleFlight cppRetMarshaled = new vtkInteractorStyleFlight(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Hides the base SafeDownCast. o must not be null. A null after pp throws; otherwise the
        /// pointer from ads is wrapped.
        /// </summary>
        public static unsafe new vtkInteractorStyleFlight SafeDownCast(vtkObject o)
        {
            global::vtkObjectBase* o_cppManaged = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
            global::vtkObject* o_Marshaled = Module1.pp(o_cppManaged);
            if (null == o_Marshaled)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkInteractorStyleFlight* cppRet = Module1.ads((global::vtkObjectBase*)o_Marshaled);
            IntPtr cppRetIntPtr = new IntPtr(cppRet);
            vtkInteractorStyleFlight cppRetMarshaled = new vtkInteractorStyleFlight(cppRetIntPtr, false);
            return cppRetMarshaled;
        }

        /// <summary>
        /// Attaches the value from adu after the managed base is built. A throw before tookMemory
        /// is set triggers Dispose(true).
        /// </summary>
        public unsafe vtkInteractorStyleFlight() : base(false)
        {
            bool tookMemory = false;
            try
            {
                IntPtr ret = new IntPtr(Module1.adu());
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

        /// <summary>
        /// Passes donothing through; no native object is attached.
        /// </summary>
        public vtkInteractorStyleFlight([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
            // Needed to for proper inheriance
        }

        /// <summary>
        /// Wraps an existing native pointer; bConst goes to vtkInteractorStyle unchanged.
        /// </summary>
        public vtkInteractorStyleFlight(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
        /// The empty try leaves nothing to release here; base.Dispose gets the same flag on both
        /// paths.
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
