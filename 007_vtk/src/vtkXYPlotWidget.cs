/*
 * Wraps a native XY plot widget that derives from vtkInteractorObserver, and offers its class
 * name, a new instance and a downcast. Each instance method converts m_instance through
 * Module1.anc and throws ApplicationException when that gives null. SafeDownCast checks its
 * argument with Module1.ke and then Module1.anc, and a null from the second check returns null
 * instead of throwing.
 */
namespace vtk {
    public class vtkXYPlotWidget : vtkInteractorObserver {
        #region Methods

        /// <summary>
        /// Copies the native ANSI class name into a managed string.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkXYPlotWidget* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.anc((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            sbyte* retVal = global::Module1.jt((global::vtkObjectBase*)cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retValPtrLocal);
        }
        /// <summary>
        /// Wraps a new native object obtained from this one, with false as the second constructor
        /// argument.
        /// </summary>
        public unsafe vtkXYPlotWidget NewInstance() {
            global::vtkXYPlotWidget* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.anc((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkXYPlotWidget* retVal = global::Module1.ane(cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkXYPlotWidget(retValPtrLocal, false);
        }
        /// <summary>
        /// A null o throws NullReferenceException, and a failed Module1.ke check throws
        /// ApplicationException.
        /// </summary>
        public static unsafe vtkXYPlotWidget SafeDownCast(vtkObject o) {
            global::vtkObject* o_cxxSelf;
            var o_pCxxSelf = o.GetNativePointer();
            o_cxxSelf = global::Module1.ke((global::vtkObjectBase*)o_pCxxSelf.ToPointer());
            if(o_cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkXYPlotWidget* retVal = global::Module1.anc((global::vtkObjectBase*)o_cxxSelf);
            // A null from Module1.anc returns null rather than throwing, so callers must test the
            // result before using it.
            if(retVal == null)
            {
                return null;
            }
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkXYPlotWidget(retValPtrLocal, false);
        }

        /// <summary>
        /// Creates and attaches the native widget. success is set only after attaching, so
        /// Dispose(true) runs if either step throws.
        /// </summary>
        public unsafe vtkXYPlotWidget() : base(false) {
            var success = false;
            try {
                var thisptr=global::Module1.ang();
                global::System.IntPtr thisIntPtr = new global::System.IntPtr((void*) thisptr);
                SetNativePointer(thisIntPtr);
                success = true;
            } finally {
                if (!success)
                    Dispose(true);
            }
        }
        public vtkXYPlotWidget(bool donothing) : base(donothing) {}
        public vtkXYPlotWidget(global::System.IntPtr native, bool bConst) : base(native, bConst) {}
        #endregion
        #region Destructors

        /// <summary>
        /// Releases nothing of its own and forwards the disposing flag to the base.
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
