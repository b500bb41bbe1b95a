/*
 * Wraps a native collection of abstract widgets so managed code can add, remove, count and fetch
 * widgets by number. Each instance method converts m_instance through Module1.amv and throws
 * ApplicationException if that gives null. Methods that take a widget first convert the widget's
 * pointer through Module1.ju, so a bad argument fails before the set itself is checked.
 * GetNumberOfWidgets and GetNthWidget together let callers walk the set. Each GetNthWidget call
 * builds a new wrapper, so two calls with the same number give distinct managed objects around the
 * same native pointer.
 */
namespace vtk {
    public class vtkWidgetSet : vtkObject {
        #region Methods

        /// <summary>
        /// Copies the native ANSI class name into a managed string.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkWidgetSet* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amv((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            sbyte* retVal = global::Module1.jt((global::vtkObjectBase*)cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retValPtrLocal);
        }
        /// <summary>
        /// Wraps a new native set of the same type, obtained from this one, with false as the
        /// second constructor argument.
        /// </summary>
        public unsafe vtkWidgetSet NewInstance() {
            global::vtkWidgetSet* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amv((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkWidgetSet* retVal = global::Module1.amw(cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkWidgetSet(retValPtrLocal, false);
        }
        /// <summary>
        /// Throws on a null o or on a failed Module1.ke check. Otherwise it wraps whatever
        /// Module1.amv returns.
        /// </summary>
        public static unsafe vtkWidgetSet SafeDownCast(vtkObject o) {
            global::vtkObject* o_cxxSelf;
            var o_pCxxSelf = o.GetNativePointer();
            o_cxxSelf = global::Module1.ke((global::vtkObjectBase*)o_pCxxSelf.ToPointer());
            if(o_cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkWidgetSet* retVal = global::Module1.amv((global::vtkObjectBase*)o_cxxSelf);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            return new vtkWidgetSet(retValPtrLocal, false);
        }
        /// <summary>
        /// A null arg0 throws NullReferenceException at GetNativePointer before any native call is
        /// made.
        /// </summary>
        public unsafe void AddWidget(vtkAbstractWidget arg0) {
            global::vtkWidgetSet* cxxSelf;
            global::vtkAbstractWidget* arg0_cxxSelf;
            var arg0_pCxxSelf = arg0.GetNativePointer();
            arg0_cxxSelf = global::Module1.ju((global::vtkObjectBase*)arg0_pCxxSelf.ToPointer());
            if(arg0_cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amv((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // Both pointers have passed their checks here. What happens when a widget is added
            // twice is left to native code.
            global::Module1.amy(cxxSelf, arg0_cxxSelf);
        }
        /// <summary>
        /// Follows the same order as AddWidget: the widget pointer is checked first, then the set,
        /// and only then is the native remove called.
        /// </summary>
        public unsafe void RemoveWidget(vtkAbstractWidget arg0) {
            global::vtkWidgetSet* cxxSelf;
            global::vtkAbstractWidget* arg0_cxxSelf;
            var arg0_pCxxSelf = arg0.GetNativePointer();
            arg0_cxxSelf = global::Module1.ju((global::vtkObjectBase*)arg0_pCxxSelf.ToPointer());
            if(arg0_cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amv((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::Module1.amz(cxxSelf, arg0_cxxSelf);
        }
        /// <summary>
        /// The count is read from native code on every call, so it reflects any AddWidget and
        /// RemoveWidget calls made since.
        /// </summary>
        public unsafe uint GetNumberOfWidgets() {
            global::vtkWidgetSet* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amv((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            uint retVal = global::Module1.ana(cxxSelf);
            return retVal;
        }
        /// <summary>
        /// arg0 is passed to native code with no bounds check on the managed side.
        /// </summary>
        public unsafe vtkAbstractWidget GetNthWidget(uint arg0) {
            global::vtkWidgetSet* cxxSelf;
            var pCxxSelf = m_instance;
            cxxSelf = global::Module1.amv((global::vtkObjectBase*)pCxxSelf.ToPointer());
            if(cxxSelf == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkAbstractWidget* retVal = global::Module1.anb(cxxSelf, arg0);
            global::System.IntPtr retValPtrLocal=new global::System.IntPtr((void*) retVal);
            // The result is always wrapped as a plain vtkAbstractWidget, with false as the second
            // argument, and is not tested for null first.
            return new vtkAbstractWidget(retValPtrLocal, false);
        }

        /// <summary>
        /// Creates and attaches the native set, and disposes the wrapper if that fails part way.
        /// </summary>
        public unsafe vtkWidgetSet() : base(false) {
            var success = false;
            try {
                var thisptr=global::Module1.amx();
                global::System.IntPtr thisIntPtr = new global::System.IntPtr((void*) thisptr);
                SetNativePointer(thisIntPtr);
                success = true;
            } finally {
                if (!success)
                    Dispose(true);
            }
        }
        public vtkWidgetSet(bool donothing) : base(donothing) {}
        public vtkWidgetSet(global::System.IntPtr native, bool bConst) : base(native, bConst) {}
        #endregion
        #region Destructors

        /// <summary>
        /// No fields of its own. Both paths end in base.Dispose with the same disposing flag.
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
