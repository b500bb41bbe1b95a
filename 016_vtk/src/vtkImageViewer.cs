/*
 * Wraps a native image viewer object in a managed class. Each instance method that calls native
 * code first passes the pointer held in m_instance through Module1.abi. If that yields null, the
 * method throws ApplicationException; otherwise it forwards the call and its arguments to a
 * matching Module1 function. Results are turned into managed values: strings are copied with
 * Marshal.PtrToStringAnsi, two-int buffers are copied into new arrays, and native object pointers
 * get new wrappers built with bConst false. Object arguments are unwrapped through
 * GetNativePointer and checked before the viewer itself. The parameterless constructor attaches a
 * new native object, and Dispose leaves all release work to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    [StructLayout(LayoutKind.Sequential)]
    public class vtkImageViewer : vtkObject
    {
        #region Methods

        /// <summary>
        /// Returns the class name as a managed string copied from native memory, so the result
        /// stays valid after the call.
        /// </summary>
        public unsafe string GetClassName()
        {
            // The raw pointer in m_instance is reinterpreted as the common native base type and
            // passed to abi. The null check below turns a failed conversion into an
            // ApplicationException instead of a call through a null pointer. Every method below
            // repeats this step on each call rather than caching the converted pointer.
            global::vtkImageViewer* cppRet = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The converted pointer is cast back to the base type for om. PtrToStringAnsi then
            // copies bytes up to the first zero byte into a new string. If om returns null, the
            // pointer is IntPtr.Zero and the result is a null string.
            sbyte* cppRetDREFp = Module1.om((global::vtkObjectBase*)cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            System.String cppRetMarshaled = Marshal.PtrToStringAnsi(cppRetIntPtr);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Builds a new managed wrapper around the pointer abj returns. Each call yields a distinct
        /// wrapper object, and bConst false is passed through to the base constructor.
        /// </summary>
        public unsafe vtkImageViewer NewInstance()
        {
            global::vtkImageViewer* cppRet = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImageViewer* cppRetDREFp = Module1.abj(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            vtkImageViewer cppRetMarshaled = new vtkImageViewer(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Static and declared new, so it hides the base class's SafeDownCast when called through
        /// this type. o must not be null, because GetNativePointer is called on it before any
        /// check. A null result after pp throws; the pointer from abi is then wrapped with bConst
        /// false.
        /// </summary>
        public static unsafe new vtkImageViewer SafeDownCast(vtkObject o)
        {
            global::vtkObjectBase* o_cppManaged = (global::vtkObjectBase*)o.GetNativePointer().ToPointer();
            global::vtkObject* o_Marshaled = Module1.pp(o_cppManaged);
            if (null == o_Marshaled)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImageViewer* cppRet = Module1.abi((global::vtkObjectBase*)o_Marshaled);
            IntPtr cppRetIntPtr = new IntPtr(cppRet);
            vtkImageViewer cppRetMarshaled = new vtkImageViewer(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Same copying as GetClassName, except the characters come from abk, so a null pointer
        /// from abk yields a null string.
        /// </summary>
        public unsafe string GetWindowName()
        {
            global::vtkImageViewer* cppRet = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* cppRetDREFp = Module1.abk(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            System.String cppRetMarshaled = Marshal.PtrToStringAnsi(cppRetIntPtr);
            return cppRetMarshaled;
        }
        public unsafe void SetInput(vtkImageData @in)
        {
            global::vtkObjectBase* _in_cppManaged = (global::vtkObjectBase*)@in.GetNativePointer().ToPointer();
            global::vtkImageData* _in_Marshaled = Module1.aah(_in_cppManaged);
            if (null == _in_Marshaled)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abl(_self, _in_Marshaled);
        }
        /// <summary>
        /// Builds a fresh vtkImageData wrapper on every call, so two calls return different managed
        /// objects even when abm returns the same pointer.
        /// </summary>
        public unsafe vtkImageData GetInput()
        {
            global::vtkImageViewer* cppRet = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == cppRet)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImageData* cppRetDREFp = Module1.abm(cppRet);
            IntPtr cppRetIntPtr = new IntPtr(cppRetDREFp);
            vtkImageData cppRetMarshaled = new vtkImageData(cppRetIntPtr, false);
            return cppRetMarshaled;
        }
        /// <summary>
        /// Returns abn's int unchanged; no value is cached on the managed side.
        /// </summary>
        public unsafe int GetWholeZMin()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int cppRet = Module1.abn(_self);
            return cppRet;
        }
        /// <summary>
        /// Returns abo's int unchanged. Together with GetWholeZMin, this gives the range a caller
        /// can compare against before calling SetZSlice.
        /// </summary>
        public unsafe int GetWholeZMax()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int cppRet = Module1.abo(_self);
            return cppRet;
        }
        /// <summary>
        /// Reads the current slice from abp each time, so it reflects any change made through
        /// SetZSlice or directly on the native side.
        /// </summary>
        public unsafe int GetZSlice()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int cppRet = Module1.abp(_self);
            return cppRet;
        }
        /// <summary>
        /// s is passed to abq as is. Nothing here checks it against GetWholeZMin or GetWholeZMax,
        /// so an out-of-range value such as -1 reaches abq unchanged.
        /// </summary>
        public unsafe void SetZSlice(int s)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abq(_self, s);
        }
        /// <summary>
        /// Returns abr's double unchanged; SetColorWindow is the matching setter.
        /// </summary>
        public unsafe double GetColorWindow()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            double cppRet = Module1.abr(_self);
            return cppRet;
        }
        /// <summary>
        /// Returns abs's double unchanged; SetColorLevel is the matching setter.
        /// </summary>
        public unsafe double GetColorLevel()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            double cppRet = Module1.abs(_self);
            return cppRet;
        }
        /// <summary>
        /// The double is forwarded to abt without range or NaN checks.
        /// </summary>
        public unsafe void SetColorWindow(double s)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abt(_self, s);
        }
        /// <summary>
        /// The double is forwarded to abu without range or NaN checks.
        /// </summary>
        public unsafe void SetColorLevel(double s)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abu(_self, s);
        }
        /// <summary>
        /// The IntPtr is handed over as a raw void pointer, and IntPtr.Zero arrives as a null
        /// pointer. Nothing here checks what the handle refers to.
        /// </summary>
        public unsafe void SetDisplayId(IntPtr a)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abv(_self, a.ToPointer());
        }
        /// <summary>
        /// Same raw hand-off as SetDisplayId, forwarded to abw.
        /// </summary>
        public unsafe void SetWindowId(IntPtr a)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abw(_self, a.ToPointer());
        }
        /// <summary>
        /// Same raw hand-off as SetDisplayId, forwarded to abx.
        /// </summary>
        public unsafe void SetParentId(IntPtr a)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abx(_self, a.ToPointer());
        }
        /// <summary>
        /// Marked Obsolete, so callers are warned at build time, but the call still runs through
        /// acd like any other getter.
        /// </summary>
        [Obsolete("This method declared deprecated")]
        public unsafe int GetGrayScaleHint()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int cppRet = Module1.acd(_self);
            return cppRet;
        }

        /// <summary>
        /// Obsolete like GetGrayScaleHint; arg0 goes to ace unchanged.
        /// </summary>
        [Obsolete("This method declared deprecated")]
        public unsafe void SetGrayScaleHint(int arg0)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.ace(_self, arg0);
        }
        /// <summary>
        /// Obsolete; calls acf with no argument, separate from SetGrayScaleHint.
        /// </summary>
        [Obsolete("This method declared deprecated")]
        public unsafe void GrayScaleHintOn()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.acf(_self);
        }
        /// <summary>
        /// Obsolete; calls acg with no argument.
        /// </summary>
        [Obsolete("This method declared deprecated")]
        public unsafe void GrayScaleHintOff()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.acg(_self);
        }
        /// <summary>
        /// Returns a copy of two ints read from the native buffer that aby points to.
        /// </summary>
        public unsafe int[] GetPosition()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Exactly two ints are read, whatever the buffer holds. For example, a buffer holding
            // 100 and 50 yields new int[] { 100, 50 }. The array is a copy, so later changes to
            // the native values do not show up in it.
            int* cppRet = Module1.aby(_self);
            int[] cppRetMarshaled = new int[2];
            uint i = default(uint);
            for (i = 0; i < 2; ++i)
            {
                cppRetMarshaled[i] = *((int*)cppRet + i);
            }
            return cppRetMarshaled;
        }
        /// <summary>
        /// The two coordinates are passed to abz as separate ints, not as an array, so no length
        /// check is needed.
        /// </summary>
        public unsafe void SetPosition(int a0, int a1)
        {

            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.abz(_self, a0, a1);
        }
        /// <summary>
        /// Works like GetPosition, reading two ints through aca into a new array, e.g. 640 and 480
        /// give { 640, 480 }.
        /// </summary>
        public unsafe int[] GetSize()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int* cppRet = Module1.aca(_self);
            int[] cppRetMarshaled = new int[2];
            uint i = default(uint);
            for (i = 0; i < 2; ++i)
            {
                cppRetMarshaled[i] = *((int*)cppRet + i);
            }
            return cppRetMarshaled;
        }
        /// <summary>
        /// Width and height go to acb as two separate ints without validation; zero or negative
        /// values are forwarded as is.
        /// </summary>
        public unsafe void SetSize(int a0, int a1)
        {

            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.acb(_self, a0, a1);
        }
        /// <summary>
        /// Follows the same order as SetInput: arg0 is unwrapped and checked through abc first,
        /// then the viewer itself, then both pointers go to ach. arg0 must not be null.
        /// </summary>
        public unsafe void SetupInteractor(vtkRenderWindowInteractor arg0)
        {
            global::vtkObjectBase* arg0_cppManaged = (global::vtkObjectBase*)arg0.GetNativePointer().ToPointer();
            global::vtkRenderWindowInteractor* arg0_Marshaled = Module1.abc(arg0_cppManaged);
            if (null == arg0_Marshaled)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.ach(_self, arg0_Marshaled);
        }
        /// <summary>
        /// The int is forwarded to aci unchanged, so any nonzero value reaches native code as
        /// given.
        /// </summary>
        public unsafe void SetOffScreenRendering(int arg0)
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aci(_self, arg0);
        }
        /// <summary>
        /// Returns acj's int unchanged.
        /// </summary>
        public unsafe int GetOffScreenRendering()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int cppRet = Module1.acj(_self);
            return cppRet;
        }
        /// <summary>
        /// Calls ack with no argument; it is separate from SetOffScreenRendering and
        /// OffScreenRenderingOff.
        /// </summary>
        public unsafe void OffScreenRenderingOn()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.ack(_self);
        }
        /// <summary>
        /// Calls acl with no argument.
        /// </summary>
        public unsafe void OffScreenRenderingOff()
        {
            global::vtkImageViewer* _self = Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
            if (null == _self)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.acl(_self);
        }

        /// <summary>
        /// base(false) builds the managed part first. The value from acc is then attached with
        /// SetNativePointer. If either step throws, tookMemory stays false, and the finally block
        /// calls Dispose(true) before the exception leaves the constructor.
        /// </summary>
        public unsafe vtkImageViewer() : base(false)
        {
            bool tookMemory = false;
            try
            {
                IntPtr ret = new IntPtr(Module1.acc());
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
        /// donothing goes straight to the base constructor, and no native object is attached here.
        /// </summary>
        public vtkImageViewer([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
            // Needed to for proper inheriance
        }

        /// <summary>
        /// Wraps an existing native pointer. bConst is passed to the base unchanged, and every
        /// wrapper built in this file passes false.
        /// </summary>
        public vtkImageViewer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
        /// This class holds nothing of its own to release, so the try block is empty. The finally
        /// block passes disposing=true on to the base class. The finalizer path forwards false
        /// instead.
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
