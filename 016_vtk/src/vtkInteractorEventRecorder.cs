/*
 * Wraps a native interactor event recorder; it derives from vtkInteractorObserver, so inherited
 * observer members apply as well. Each method converts m_instance through Module1.acx and throws
 * ApplicationException on null, then forwards to a single Module1 call. Record, Play, Stop and
 * Rewind take no arguments and return nothing, so any sequencing between them is kept by the
 * native object, not by this class. Returned native pointers are wrapped in new managed wrappers
 * with bConst false.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    [StructLayout(LayoutKind.Sequential)]
    public class vtkInteractorEventRecorder : vtkInteractorObserver
    {
        #region Methods

        /// <summary>
        /// Converts through acx and copies om's ANSI string into a managed string.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkInteractorEventRecorder* cppRet = Module1.acx((global::vtkObjectBase*)m_instance.ToPointer());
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
        /// Builds a new wrapper around acy's pointer each time it is called.
        /// </summary>
        public unsafe vtkInteractorEventRecorder NewInstance()
        {
            global::vtkInteractorEventRecorder* cppRet = Module1.acx((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkInteractorEventRecorder* cppRetDREFp = Module1.acy(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            vtkInteractorEventRecorder cppRetMarshaled = new vtkInteractorEventRecorder(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Hides the base SafeDownCast. o must not be null, and a null after pp throws before acx
        /// is reached.
        /// </summary>
        public static unsafe new vtkInteractorEventRecorder SafeDownCast(vtkObject o)
        {
            global::vtkObjectBase* o_cppManaged = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
            global::vtkObject* o_Marshaled = Module1.pp(o_cppManaged);
            if (null == o_Marshaled)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkInteractorEventRecorder* cppRet = Module1.acx((global::vtkObjectBase*)o_Marshaled);
            IntPtr cppRetIntPtr = new IntPtr(cppRet);
            vtkInteractorEventRecorder cppRetMarshaled = new vtkInteractorEventRecorder(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Forwards to ada; no state is tracked on the managed side, so calling it twice sends two
        /// calls.
        /// </summary>
        public unsafe void Record()
        {
            global::vtkInteractorEventRecorder* _self = Module1.acx((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.ada(_self);
        }
        /// <summary>
        /// Forwards to adb with no arguments.
        /// </summary>
        public unsafe void Play()
        {
            global::vtkInteractorEventRecorder* _self = Module1.acx((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.adb(_self);
        }
        /// <summary>
        /// Forwards to adc.
        /// </summary>
        public unsafe void Stop()
        {
            global::vtkInteractorEventRecorder* _self = Module1.acx((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.adc(_self);
        }
        /// <summary>
        /// Forwards to ade, not to the function that follows adc, so the Module1 names here are not
        /// in method order.
        /// </summary>
        public unsafe void Rewind()
        {
            global::vtkInteractorEventRecorder* _self = Module1.acx((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.ade(_self);
        }

        /// <summary>
        /// Attaches the value from acz. If construction throws after base(false), Dispose(true)
        /// runs in the finally block.
        /// </summary>
        public unsafe vtkInteractorEventRecorder() : base(false)
        {
            bool tookMemory = false;
            try
            {
                IntPtr ret = new IntPtr(Module1.acz());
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
        /// Passes donothing to the base without attaching a native object.
        /// </summary>
        public vtkInteractorEventRecorder([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
            // Needed to for proper inheriance
        }

        /// <summary>
        /// Wraps an existing pointer; bConst goes to vtkInteractorObserver's constructor unchanged.
        /// </summary>
        public vtkInteractorEventRecorder(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
        /// No own resources; both branches only call base.Dispose with the matching flag.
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
