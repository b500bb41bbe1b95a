/*
 * Wraps a native text actor held through m_instance. It exposes the class name, new instances,
 * casts, a 2D mapper setter, the displayed text, text scale modes, alignment point, orientation
 * and a static font scale query on a viewport. Each instance method converts m_instance with
 * Module1.bbe and throws ApplicationException on zero before its single further native call; the
 * class has no fields, so all state lives on the native side. Text goes in through a temporary
 * ANSI buffer freed after bbm returns and comes back through PtrToStringAnsi. Four members carry
 * ObsoleteAttribute, and vtkScaledTextActor derives from this class.
 */
namespace vtk
{
    using System;
    public class vtkTextActor : vtkActor2D
    {
        /// <summary>
        /// Reads ANSI text from om's pointer. vtkScaledTextActor hides this method with its own new
        /// version, so the reference type picks which one runs.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkTextActor* native;
            global::System.IntPtr namePtr;
            sbyte* name;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.om(((global::vtkObjectBase*)(native)));
            namePtr = new global::System.IntPtr(((void*)(name)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        /// <summary>
        /// Wraps bbf's result in a vtkTextActor even when called on a vtkScaledTextActor through a
        /// vtkTextActor reference, since this method is not virtual.
        /// </summary>
        public new unsafe vtkTextActor NewInstance()
        {
            global::vtkTextActor* native;
            global::System.IntPtr resultPtr;
            global::vtkTextActor* result;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bbf(native);
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkTextActor(resultPtr, false);
        }
        /// <summary>
        /// pp's result is checked for zero and bbe's is wrapped unchecked. A null o throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static new unsafe vtkTextActor SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            global::System.IntPtr resultPtr;
            global::vtkTextActor* result;
            global::System.IntPtr objectPtr;
            objectPtr = ((vtkObjectBase)(o)).GetNativePointer();
            nativeObject = global::Module1.pp(((global::vtkObjectBase*)(objectPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeObject))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.bbe(((global::vtkObjectBase*)(nativeObject)));
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkTextActor(resultPtr, false);
        }
        /// <summary>
        /// The mapper passes through aps and is checked before this object is checked through bbe.
        /// bbl runs only when both checks pass, and a null mapper throws NullReferenceException
        /// first.
        /// </summary>
        public unsafe void SetMapper(vtkPolyDataMapper2D mapper)
        {
            global::vtkTextActor* native;
            global::vtkPolyDataMapper2D* nativeMapper;
            global::System.IntPtr instance;
            global::System.IntPtr mapperPtr;
            mapperPtr = ((vtkObjectBase)(mapper)).GetNativePointer();
            nativeMapper = global::Module1.aps(((global::vtkObjectBase*)(mapperPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeMapper))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbl(native, nativeMapper);
        }
        /// <summary>
        /// inputString is copied to an unmanaged ANSI buffer before the downcast check and freed
        /// right after bbm returns, so the native side must copy the text if it needs it later. A
        /// null inputString becomes a zero pointer passed to bbm, and FreeHGlobal then does
        /// nothing.
        /// </summary>
        public unsafe void SetInput(string inputString)
        {
            global::vtkTextActor* native;
            sbyte* text;
            global::System.IntPtr textPtr;
            global::System.IntPtr instance;
            global::System.IntPtr buffer;
            buffer = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(inputString);
            text = ((sbyte*)(buffer.ToPointer()));
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbm(native, text);
            textPtr = new global::System.IntPtr(((void*)(text)));
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(textPtr);
        }
        /// <summary>
        /// PtrToStringAnsi copies the text at bbn's pointer into a new managed string, so later
        /// changes on the native side do not affect the returned value. A zero pointer gives null.
        /// </summary>
        public unsafe string GetInput()
        {
            global::vtkTextActor* native;
            global::System.IntPtr textPtr;
            sbyte* text;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            text = global::Module1.bbn(native);
            textPtr = new global::System.IntPtr(((void*)(text)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }
        /// <summary>
        /// The three scale-mode setters share one shape and differ only in the native call, which
        /// is bbh here. None takes an argument, so the mode is fixed by which method is called.
        /// </summary>
        public unsafe void SetTextScaleModeToNone()
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbh(native);
        }
        /// <summary>
        /// Same as SetTextScaleModeToNone, but calls bbi.
        /// </summary>
        public unsafe void SetTextScaleModeToProp()
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbi(native);
        }
        /// <summary>
        /// Same shape again, calling bbj.
        /// </summary>
        public unsafe void SetTextScaleModeToViewport()
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbj(native);
        }
        /// <summary>
        /// ObsoleteAttribute with a message and no error flag makes each use a compiler warning,
        /// not an error. The call still passes arg0 to bbo unchanged.
        /// </summary>
        [global::System.ObsoleteAttribute("This method declared deprecated")]
        public unsafe void SetScaledText(int arg0)
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbo(native, arg0);
        }
        /// <summary>
        /// Also marked obsolete; returns the int from bbp as is.
        /// </summary>
        [global::System.ObsoleteAttribute("This method declared deprecated")]
        public unsafe int GetScaledText()
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.bbp(native);
        }
        /// <summary>
        /// Obsolete like SetScaledText; takes no value and calls bbq only.
        /// </summary>
        [global::System.ObsoleteAttribute("This method declared deprecated")]
        public unsafe void ScaledTextOn()
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbq(native);
        }
        /// <summary>
        /// Obsolete counterpart of ScaledTextOn, calling bbr.
        /// </summary>
        [global::System.ObsoleteAttribute("This method declared deprecated")]
        public unsafe void ScaledTextOff()
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbr(native);
        }
        /// <summary>
        /// point is passed to bbs without any range check in this wrapper, so any limits on it come
        /// from the native side.
        /// </summary>
        public unsafe void SetAlignmentPoint(int point)
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbs(native, point);
        }
        /// <summary>
        /// Returns bbt's int without mapping it to a named value.
        /// </summary>
        public unsafe int GetAlignmentPoint()
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.bbt(native);
        }
        /// <summary>
        /// The float is forwarded to bbu unchanged, with no unit conversion or normalization here,
        /// so 450 arrives as 450.
        /// </summary>
        public unsafe void SetOrientation(float orientation)
        {
            global::vtkTextActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.bbe(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.bbu(native, orientation);
        }
        /// <summary>
        /// Static, so it needs no text actor, only a viewport wrapper. The viewport pointer is
        /// converted through qg and checked for zero, then bbx's float is returned as it comes. A
        /// null viewport throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe float GetFontScale(vtkViewport viewport)
        {
            global::vtkViewport* nativeViewport;
            float scale;
            global::System.IntPtr viewportPtr;
            viewportPtr = ((vtkObjectBase)(viewport)).GetNativePointer();
            nativeViewport = global::Module1.qg(((global::vtkObjectBase*)(viewportPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeViewport))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            scale = global::Module1.bbx(nativeViewport);
            return scale;
        }
        /// <summary>
        /// bbk creates the native object; vtkScaledTextActor does not come through here, since it
        /// calls vtkTextActor(bool). A failure before constructed is set runs base.Dispose(true) in
        /// finally, and the exception still propagates.
        /// </summary>
        public unsafe vtkTextActor() :
                base(false)
        {
            bool constructed;
            constructed = false;
            try
            {
                global::System.IntPtr nativePointer;
                nativePointer = new global::System.IntPtr(((void*)(global::Module1.bbk())));
                SetNativePointer(nativePointer);
                constructed = true;
            }
            finally
            {
                if ((constructed == false))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Makes no native call; vtkScaledTextActor uses it with false so only its own native
        /// creation runs.
        /// </summary>
        public vtkTextActor(bool donothing) :
                base(donothing)
        {
        }
        /// <summary>
        /// Adopts an existing pointer; NewInstance and SafeDownCast build their results through it
        /// with bConst false.
        /// </summary>
        public vtkTextActor(global::System.IntPtr native, bool bConst) :
                base(native, bConst)
        {
        }
        /// <summary>
        /// The body is empty, so on the disposing path only base.Dispose(true) has an effect.
        /// </summary>
        private void ReleaseManagedResources()
        {
        }
        protected override void Dispose(bool disposing)
        {
            if ((disposing == true))
            {
                try
                {
                    // Called inside try, so base.Dispose(true) in the finally block runs even if
                    // this call throws.
                    ReleaseManagedResources();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The non-disposing path skips ReleaseManagedResources and only forwards false to
                // the base.
                base.Dispose(false);
            }
        }
    }
}
