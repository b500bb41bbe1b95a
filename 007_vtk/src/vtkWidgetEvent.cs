/*
 * Wraps a native widget event object and offers two static lookups that convert between numeric
 * event ids and their names. Instance methods convert m_instance through Module1.ami, throw
 * ApplicationException on a null result, and then call native code. The static lookups need no
 * instance and make no pointer check. Strings cross the boundary as ANSI bytes in both directions:
 * names come out through PtrToStringAnsi, and lookups send an unmanaged ANSI copy in.
 */
namespace vtk {
    public class vtkWidgetEvent : vtkObject {
        #region Methods

        /// <summary>
        /// Converts the native ANSI class name into a managed string.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkWidgetEvent* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.ami((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            sbyte* retVal = global::Module1.jt((global::vtkObjectBase*)cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retValPtrLocal);
        }
        /// <summary>
        /// Gets a new native object of the same type from the current one and wraps it with false
        /// as the second constructor argument.
        /// </summary>
        public unsafe vtkWidgetEvent NewInstance() {
            global::vtkWidgetEvent* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.ami((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkWidgetEvent* retVal = global::Module1.amj(cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkWidgetEvent(retValPtrLocal, false);
        }
        /// <summary>
        /// A null o throws NullReferenceException. A failed Module1.ke check throws
        /// ApplicationException. The Module1.ami result is wrapped without a further test.
        /// </summary>
        public static unsafe vtkWidgetEvent SafeDownCast(vtkObject o) {
            global::vtkObject* o_cxxSelf;
            var o_pCxxSelf = o.GetNativePointer();
            o_cxxSelf = global::Module1.ke((global::vtkObjectBase*)o_pCxxSelf.ToPointer());
            if(o_cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkWidgetEvent* retVal = global::Module1.ami((global::vtkObjectBase*)o_cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkWidgetEvent(retValPtrLocal, false);
        }
        /// <summary>
        /// Static, so no instance is needed. The native string for the id is copied into a managed
        /// one, and a null native pointer would come back as null.
        /// </summary>
        public static unsafe string GetStringFromEventId(uint @event) {
            sbyte* retVal = global::Module1.aml(@event);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retValPtrLocal);
        }
        public static unsafe uint GetEventIdFromString(string @event) {
            // The managed name is copied into unmanaged memory as a null-terminated ANSI string,
            // because the native call reads it through a raw sbyte pointer.
            global::System.IntPtr namePtr1 = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(@event);
            sbyte* @event_sbytePtr=(sbyte*) namePtr1.ToPointer();
            uint retVal = global::Module1.amm(@event_sbytePtr);
            // The buffer is freed only after amm has returned and its result is saved, so native
            // code must not hold on to this pointer after the call.
            global::System.IntPtr @event_sbyteJuncture = new global::System.IntPtr((void*) @event_sbytePtr);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(@event_sbyteJuncture);
            return retVal;
        }

        /// <summary>
        /// Creates the native event object, attaches it, and disposes the wrapper if either step
        /// throws, since success is set only at the end.
        /// </summary>
        public unsafe vtkWidgetEvent() : base(false) {
            var success = false;
            try {
                var thisptr=global::Module1.amk();
                global::System.IntPtr thisIntPtr = new global::System.IntPtr((void*) thisptr);
                SetNativePointer(thisIntPtr);
                success = true;
            } finally {
                if (!success)
                    Dispose(true);
            }
        }
        public vtkWidgetEvent(bool donothing) : base(donothing) {}
        public vtkWidgetEvent(global::System.IntPtr native, bool bConst) : base(native, bConst) {}
        #endregion
        #region Destructors

        /// <summary>
        /// Has nothing of its own to free. The finally makes sure base.Dispose(true) runs, and the
        /// finalizer path forwards false.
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
