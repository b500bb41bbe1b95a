/*
 * Wraps a native widget callback mapper object so managed code can call it. Each instance keeps a
 * native pointer in m_instance. Every instance method first converts that pointer through
 * Module1.amc and throws ApplicationException if the result is null, then passes its arguments to
 * a native entry point. NewInstance and SafeDownCast return new managed wrappers, built with the
 * (IntPtr, bool) constructor around the pointer that native code hands back.
 */
namespace vtk {
    public class vtkWidgetCallbackMapper : vtkObject {
        #region Methods

        /// <summary>
        /// Copies the native ANSI C string holding the class name into a managed string. If the
        /// native call returned a null pointer, PtrToStringAnsi would give null.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkWidgetCallbackMapper* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amc((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            sbyte* retVal = global::Module1.jt((global::vtkObjectBase*)cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retValPtrLocal);
        }
        /// <summary>
        /// Asks the native mapper for a new object of its own type and wraps that pointer in a new
        /// managed wrapper, with false as the second constructor argument.
        /// </summary>
        public unsafe vtkWidgetCallbackMapper NewInstance() {
            global::vtkWidgetCallbackMapper* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amc((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkWidgetCallbackMapper* retVal = global::Module1.amd(cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkWidgetCallbackMapper(retValPtrLocal, false);
        }
        /// <summary>
        /// A null o throws NullReferenceException at GetNativePointer. A pointer that fails the
        /// Module1.ke check throws ApplicationException. Otherwise the result of Module1.amc is
        /// wrapped as it is, so this method itself never returns null.
        /// </summary>
        public static unsafe vtkWidgetCallbackMapper SafeDownCast(vtkObject o) {
            global::vtkObject* o_cxxSelf;
            var o_pCxxSelf = o.GetNativePointer();
            o_cxxSelf = global::Module1.ke((global::vtkObjectBase*)o_pCxxSelf.ToPointer());
            if(o_cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkWidgetCallbackMapper* retVal = global::Module1.amc((global::vtkObjectBase*)o_cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkWidgetCallbackMapper(retValPtrLocal, false);
        }
        public unsafe void SetEventTranslator(vtkWidgetEventTranslator t) {
            global::vtkWidgetCallbackMapper* cxxSelf;
            global::vtkWidgetEventTranslator* t_cxxSelf;
            // The argument is checked before the mapper itself, so a bad translator throws before
            // m_instance is read.
            var t_pCxxSelf = t.GetNativePointer();
            t_cxxSelf = global::Module1.ame((global::vtkObjectBase*)t_pCxxSelf.ToPointer());
            if(t_cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amc((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // Runs only after both the translator pointer and the mapper pointer have passed their
            // null checks.
            global::Module1.amg(cxxSelf, t_cxxSelf);
        }
        /// <summary>
        /// widgetEvent is passed to native code unchanged, with no range check on the managed side.
        /// </summary>
        public unsafe void InvokeCallback(uint widgetEvent) {
            global::vtkWidgetCallbackMapper* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amc((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::Module1.amh(cxxSelf, widgetEvent);
        }

        /// <summary>
        /// The base is built with false first, and only then is the native object created and
        /// attached with SetNativePointer.
        /// </summary>
        public unsafe vtkWidgetCallbackMapper() : base(false) {
            var success = false;
            try {
                var thisptr=global::Module1.amf();
                global::System.IntPtr thisIntPtr = new global::System.IntPtr((void*) thisptr);
                SetNativePointer(thisIntPtr);
                success = true;
            } finally {
                if (!success)
                    Dispose(true);
            }
        }
        public vtkWidgetCallbackMapper(bool donothing) : base(donothing) {}
        /// <summary>
        /// Wraps an existing native pointer without creating a native object, and passes both
        /// values to the base unchanged.
        /// </summary>
        public vtkWidgetCallbackMapper(global::System.IntPtr native, bool bConst) : base(native, bConst) {}
        #endregion
        #region Destructors

        /// <summary>
        /// Holds no state of its own to release. The empty try exists only so that
        /// base.Dispose(true) runs in finally, and the finalizer path passes false straight to the
        /// base.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if(disposing) {
                try {
                } finally {
                    base.Dispose(true);
                }
            } else
                base.Dispose(false);
        }
        #endregion
    }
}
