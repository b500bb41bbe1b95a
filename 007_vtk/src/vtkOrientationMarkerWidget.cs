/*
 * Wraps a native orientation marker widget derived from vtkInteractorObserver, letting callers
 * forward a camera update event, switch interactivity, and set an outline color and a viewport.
 * Each instance method resolves m_instance through Module1.aam, throws ApplicationException when
 * the result is zero, and then forwards its arguments unchanged to one Module1 call. The wrapper
 * keeps no values of its own, so all state lives in the native object. NewInstance and
 * SafeDownCast wrap the pointers they receive in new objects with bConst false.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public  class vtkOrientationMarkerWidget : vtkInteractorObserver {
        /// <summary>
        /// Copies the ANSI class name from the pointer Module1.jt returns; Marshal.PtrToStringAnsi
        /// returns null if that pointer is zero.
        /// </summary>
        public unsafe string GetClassName() {
            
            #line 16 "vtkOrientationMarkerWidget.cs"
            global::vtkOrientationMarkerWidget* op = ((global::vtkOrientationMarkerWidget*)Module1.aam(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 16 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 16 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* p =  ((sbyte*)Module1.jt(((global::vtkObjectBase*)(op))));
            IntPtr str = new IntPtr(((void*)(p)));
            return Marshal.PtrToStringAnsi(str);
        }
        
        /// <summary>
        /// Every call wraps the pointer from Module1.aan in a new managed object with bConst false.
        /// </summary>
        public unsafe vtkOrientationMarkerWidget NewInstance() {
            
            #line 23 "vtkOrientationMarkerWidget.cs"
            global::vtkOrientationMarkerWidget* op = ((global::vtkOrientationMarkerWidget*)Module1.aam(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 23 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 23 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkOrientationMarkerWidget* result = Module1.aan(op);
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkOrientationMarkerWidget(result_cast, false);
        }
        
        /// <summary>
        /// Static, so it resolves o rather than this instance, and a null o throws
        /// NullReferenceException. A zero from Module1.ke throws ApplicationException; the aam
        /// result is then wrapped with bConst false.
        /// </summary>
        public static new unsafe vtkOrientationMarkerWidget SafeDownCast(vtkObject o) {
            
            #line 30 "vtkOrientationMarkerWidget.cs"
            global::vtkObject* op = ((global::vtkObject*)Module1.ke(((global::vtkObjectBase*)((o.GetNativePointer()).ToPointer()))));
            
            #line 30 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 30 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkOrientationMarkerWidget* result = Module1.aam(((global::vtkObjectBase*)(op)));
            IntPtr result_cast = new IntPtr(((void*)(result)));
            return new vtkOrientationMarkerWidget(result_cast, false);
        }
        
        /// <summary>
        /// Resolves the event source o before this widget, so a bad o throws before m_instance is
        /// read. The event id is passed as a uint, and calldata is passed as a raw void pointer
        /// without being read here, so IntPtr.Zero arrives as a null pointer.
        /// </summary>
        public unsafe void ExecuteCameraUpdateEvent(vtkObject o, uint @event, IntPtr calldata) {
            
            #line 36 "vtkOrientationMarkerWidget.cs"
            global::vtkObject* op = ((global::vtkObject*)Module1.ke(((global::vtkObjectBase*)((o.GetNativePointer()).ToPointer()))));
            
            #line 36 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 36 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            #line 36 "vtkOrientationMarkerWidget.cs"
            global::vtkOrientationMarkerWidget* op_native = ((global::vtkOrientationMarkerWidget*)Module1.aam(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 36 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op_native)) == IntPtr.Zero)) {
                
                #line 36 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Arguments go to Module1.aap in the order widget, source, event id, calldata.
            Module1.aap(op_native, op, @event, ((void*)(calldata)));
        }
        
        /// <summary>
        /// state is an int passed through unchanged; the managed side does no check, so any value,
        /// 0 or otherwise, reaches native code as given.
        /// </summary>
        public unsafe void SetInteractive(int state) {
            
            #line 39 "vtkOrientationMarkerWidget.cs"
            global::vtkOrientationMarkerWidget* op = ((global::vtkOrientationMarkerWidget*)Module1.aam(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 39 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 39 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aaq(op, state);
        }
        
        /// <summary>
        /// Sends the three color components as separate doubles in r, g, b order. No range check or
        /// clamping is done here.
        /// </summary>
        public unsafe void SetOutlineColor(double r, double g, double b) {
            
            #line 42 "vtkOrientationMarkerWidget.cs"
            global::vtkOrientationMarkerWidget* op = ((global::vtkOrientationMarkerWidget*)Module1.aam(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 42 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 42 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aar(op, r, g, b);
        }
        
        /// <summary>
        /// Passes the four bounds in minX, minY, maxX, maxY order. The managed side does not check
        /// that each minimum is below its maximum, so swapped bounds reach native code as written.
        /// </summary>
        public unsafe void SetViewport(double minX, double minY, double maxX, double maxY) {
            
            #line 46 "vtkOrientationMarkerWidget.cs"
            global::vtkOrientationMarkerWidget* op = ((global::vtkOrientationMarkerWidget*)Module1.aam(((global::vtkObjectBase*)(m_instance.ToPointer()))));
            
            #line 46 "vtkOrientationMarkerWidget.cs"
            if ((((IntPtr)(op)) == IntPtr.Zero)) {
                
                #line 46 "vtkOrientationMarkerWidget.cs"
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.aas(op, minX, minY, maxX, maxY);
        }
        
        #region Constructors and Destructors
        public unsafe vtkOrientationMarkerWidget() : 
                base(false) {
            // ret becomes true only once SetNativePointer returns. If Module1.aao or
            // SetNativePointer throws, the finally block runs Dispose(true) on the partly built
            // wrapper.
            bool ret = false;
            try {
                
                #line 10 "vtkOrientationMarkerWidget.cs"
                IntPtr ptr0 = new IntPtr(((void*)(Module1.aao())));
                
                #line 10 "vtkOrientationMarkerWidget.cs"
                this.SetNativePointer(ptr0);
                
                #line 10 "vtkOrientationMarkerWidget.cs"
                ret = true;
            }
            finally {
                
                #line 10 "vtkOrientationMarkerWidget.cs"
                if (!(ret)) {
                    
                    #line 10 "vtkOrientationMarkerWidget.cs"
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base constructor and sets no native pointer here.
        /// </summary>
        public vtkOrientationMarkerWidget(bool donothing) : 
                base(donothing) {
        }
        
        public  vtkOrientationMarkerWidget(IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Adds no cleanup of its own and always hands the disposing flag on to the base unchanged.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (disposing) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                base.Dispose(false);
            }
        }
        #endregion
    }
}
