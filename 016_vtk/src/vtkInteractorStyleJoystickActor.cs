/*
 * Wraps a native joystick-actor interactor style object and relies on vtkInteractorStyle for
 * everything except naming, copying, down-casting and construction. Each method converts a native
 * pointer through Module1.adz and throws ApplicationException when that gives null. It then either
 * copies a string or wraps a returned pointer in a new managed object built with bConst false.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    [StructLayout(LayoutKind.Sequential)]
    public class vtkInteractorStyleJoystickActor : vtkInteractorStyle
    {
        #region Methods

        /// <summary>
        /// Converts through adz, then copies om's ANSI string into a managed string, or returns
        /// null if the pointer is null.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkInteractorStyleJoystickActor* cppRet = Module1.adz((global::vtkObjectBase*)m_instance.ToPointer());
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
        /// Wraps aea's pointer in a fresh wrapper on every call, so repeated calls never return the
        /// same managed object.
        /// </summary>
        public unsafe vtkInteractorStyleJoystickActor NewInstance()
        {
            global::vtkInteractorStyleJoystickActor* cppRet = Module1.adz((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkInteractorStyleJoystickActor* cppRetDREFp = Module1.aea(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            vtkInteractorStyleJoystickActor cppRetMarshaled = new vtkInteractorStyleJoystickActor(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Hides the base SafeDownCast. GetNativePointer is called on o before any check, so o must
        /// not be null. A null after pp throws.
        /// </summary>
        public static unsafe new vtkInteractorStyleJoystickActor SafeDownCast(vtkObject o)
        {
            global::vtkObjectBase* o_cppManaged = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
            global::vtkObject* o_Marshaled = Module1.pp(o_cppManaged);
            if (null == o_Marshaled)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkInteractorStyleJoystickActor* cppRet = Module1.adz((global::vtkObjectBase*)o_Marshaled);
            IntPtr cppRetIntPtr = new IntPtr(cppRet);
            vtkInteractorStyleJoystickActor cppRetMarshaled = new vtkInteractorStyleJoystickActor(cppRetIntPtr, false);
            return cppRetMarshaled;
        }

        /// <summary>
        /// Attaches the value from aeb. If that fails, tookMemory stays false and the finally block
        /// calls Dispose(true) before the exception escapes.
        /// </summary>
        public unsafe vtkInteractorStyleJoystickActor() : base(false)
        {
            bool tookMemory = false;
            try
            {
                IntPtr ret = new IntPtr(Module1.aeb());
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
        /// Passes donothing to vtkInteractorStyle without attaching a native object.
        /// </summary>
        public vtkInteractorStyleJoystickActor([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
            // Needed to for proper inheriance
        }

        /// <summary>
        /// Wraps an existing pointer and forwards bConst unchanged.
        /// </summary>
        public vtkInteractorStyleJoystickActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
        /// Nothing is held at this level, so disposal always ends in base.Dispose with the flag it
        /// was given.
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
