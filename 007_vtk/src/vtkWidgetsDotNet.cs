/*
 * Four managed classes wrap native widget-library objects and pass every call through to native
 * functions on Module1. Each method follows the same path: it reads the inherited native pointer
 * (m_instance, or GetNativePointer on an argument), runs each pointer through a CastTo_ function,
 * throws ApplicationException when that returns zero, calls the native entry point, and wraps any
 * returned object pointer in a new managed wrapper through the (IntPtr, bool) constructor. The
 * parameterless constructors create the native object with a _New call and attach it with
 * SetNativePointer, and Dispose only forwards to the base. vtkParallelopipedWidget is the one
 * class here that takes another class from this file, through SetRepresentation.
 */
using System;

namespace vtk
{
   /// <summary>
   /// Managed wrapper with no fields of its own: all state lives in the native object behind the
   /// inherited m_instance. It adds two independent cursor-shape properties, a normal one and an
   /// active one, each with a setter and a getter.
   /// </summary>
   public  class vtkOrientedGlyphFocalPlaneContourRepresentation: vtkFocalPlaneContourRepresentation
    {
        
        /// <summary>
        /// The name is read from the native object through the vtkObjectBase entry point, not from
        /// the managed type. The native char pointer is copied into a new managed string, so the
        /// caller keeps no reference into native memory.
        /// </summary>
        public unsafe  string GetClassName()
        {
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mthisObj0;
            System.IntPtr  result;
            sbyte*  mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkOrientedGlyphFocalPlaneContourRepresentation*)mptr.ToPointer();

            // A zero result from the cast means the stored pointer is not usable as this native
            // type, so the method throws before any native call is made.
            mthisObj0 = global::Module1.CastTo_vtkOrientedGlyphFocalPlaneContourRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            // The pointer is cast back to vtkObjectBase because the class-name entry point is
            // declared on the base type.
            mresult1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            // PtrToStringAnsi reads up to the first zero byte as ANSI text, and it returns null if
            // the native call gave back a zero pointer.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(result);
        }
        
        /// <summary>
        /// Asks the native object for a fresh object of the same type and wraps it in a new managed
        /// object. The wrapper used for the call is left unchanged. The (IntPtr, bool) constructor
        /// is used so that no second _New call is made.
        /// </summary>
        public unsafe  vtkOrientedGlyphFocalPlaneContourRepresentation NewInstance()
        {
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mthisObj0;
            System.IntPtr  result;
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkOrientedGlyphFocalPlaneContourRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkOrientedGlyphFocalPlaneContourRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkOrientedGlyphFocalPlaneContourRepresentation_NewInstance(mthisObj0);
            result = new IntPtr(mresult1);

            // The base constructor gets the new native pointer and false as its second argument,
            // the same pattern used by every getter in this document.
            return new vtkOrientedGlyphFocalPlaneContourRepresentation( result, false);
        }
        
        /// <summary>
        /// Static: takes any vtkObject wrapper, so o must not be null, because GetNativePointer is
        /// called on it before any check. The pointer is first verified as a vtkObject, and that
        /// step throws on zero. It is then narrowed to this class's native type.
        /// </summary>
        public static unsafe  vtkOrientedGlyphFocalPlaneContourRepresentation SafeDownCast(vtkObject o)
        {
            global::vtkObject* mthisObj0;
            System.IntPtr  result;
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mresult1;
            IntPtr mptr;
            mptr= o.GetNativePointer();
            mthisObj0 = (global::vtkObject*)mptr.ToPointer();

            // Checking against vtkObject first means a pointer that is not even a vtkObject fails
            // here with ApplicationException, before the narrowing cast runs.
            mthisObj0 = global::Module1.CastTo_vtkObject((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            // The narrowing cast works on the same pointer, and its result is what the returned
            // wrapper holds.
            mresult1 = global::Module1.CastTo_vtkOrientedGlyphFocalPlaneContourRepresentation((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkOrientedGlyphFocalPlaneContourRepresentation( result, false);
        }
        
        /// <summary>
        /// The argument is converted before this instance. A null cursorShape therefore throws
        /// NullReferenceException at GetNativePointer, and no native call is made.
        /// </summary>
        public unsafe  void SetCursorShape(vtkPolyData cursorShape)
        {
           
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mthisObj0;
           global::vtkPolyData* mcursorShape1;
           System.IntPtr  mthisObj00;
           System.IntPtr mcursorShape10;
            mcursorShape10= cursorShape.GetNativePointer();
           mcursorShape1 = (global::vtkPolyData*)mcursorShape10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkOrientedGlyphFocalPlaneContourRepresentation*)mthisObj00.ToPointer();

            // Both checks throw the same message, so when debugging a failure the message alone
            // does not show whether the argument or this instance failed the cast.
            mcursorShape1 = global::Module1.CastTo_vtkPolyData((global::vtkObjectBase*)mcursorShape1);
            if ((IntPtr) mcursorShape1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkOrientedGlyphFocalPlaneContourRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            // Both pointers have been checked as non-zero by this point. Only the native pointer
            // of cursorShape is passed, not the managed wrapper.
            global::Module1.vtkOrientedGlyphFocalPlaneContourRepresentation_SetCursorShape(mthisObj0, mcursorShape1);
            
        }
        
        /// <summary>
        /// Each call builds a new vtkPolyData wrapper, so two calls return two different managed
        /// objects even when the native pointer is the same. Compare them with GetNativePointer,
        /// not with reference equality.
        /// </summary>
        public unsafe  vtkPolyData GetCursorShape()
        {
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mthisObj0;
            System.IntPtr  result;
            global::vtkPolyData* mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkOrientedGlyphFocalPlaneContourRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkOrientedGlyphFocalPlaneContourRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkOrientedGlyphFocalPlaneContourRepresentation_GetCursorShape(mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkPolyData( result, false);
        }
        
        /// <summary>
        /// Same conversion order and null rule as SetCursorShape, but it calls a separate native
        /// setter, so the active shape is stored independently of the normal cursor shape.
        /// </summary>
        public unsafe  void SetActiveCursorShape(vtkPolyData activeShape)
        {
           
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mthisObj0;
           global::vtkPolyData* mactiveShape1;
           System.IntPtr  mthisObj00;
           System.IntPtr mactiveShape10;
            mactiveShape10= activeShape.GetNativePointer();
           mactiveShape1 = (global::vtkPolyData*)mactiveShape10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkOrientedGlyphFocalPlaneContourRepresentation*)mthisObj00.ToPointer();

            mactiveShape1 = global::Module1.CastTo_vtkPolyData((global::vtkObjectBase*)mactiveShape1);
            if ((IntPtr) mactiveShape1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkOrientedGlyphFocalPlaneContourRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkOrientedGlyphFocalPlaneContourRepresentation_SetActiveCursorShape(mthisObj0, mactiveShape1);
            
        }
        
        /// <summary>
        /// Counterpart of SetActiveCursorShape. Like GetCursorShape, it wraps the returned pointer
        /// in a new vtkPolyData on every call.
        /// </summary>
        public unsafe  vtkPolyData GetActiveCursorShape()
        {
            global::vtkOrientedGlyphFocalPlaneContourRepresentation* mthisObj0;
            System.IntPtr  result;
            global::vtkPolyData* mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkOrientedGlyphFocalPlaneContourRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkOrientedGlyphFocalPlaneContourRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkOrientedGlyphFocalPlaneContourRepresentation_GetActiveCursorShape(mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkPolyData( result, false);
        }
        /// <summary>
        /// base(false) runs first. Then the native object is created and attached. memOwn turns
        /// true only after both steps succeed.
        /// </summary>
        public unsafe vtkOrientedGlyphFocalPlaneContourRepresentation() : base (false)
    {
        bool memOwn = false;
        try
        {
            // The native constructor's return value is turned into an IntPtr so it can be handed
            // to the base as an opaque handle.
            IntPtr mRaw = new IntPtr(global::Module1.vtkOrientedGlyphFocalPlaneContourRepresentation_New() );
            base.SetNativePointer(mRaw);
           
            // Set last on purpose: if _New or SetNativePointer throws, memOwn is still false and
            // the finally block below releases the partly built wrapper.
            memOwn = true;
        } finally
        {
            // There is no catch block, so after base.Dispose(true) runs, the original exception
            // still reaches the caller.
            if (!memOwn)
            {
                base.Dispose(true);}
        }
    }
        
        /// <summary>
        /// Forwards the flag to the base and calls no _New function, so this constructor creates no
        /// native object.
        /// </summary>
        public vtkOrientedGlyphFocalPlaneContourRepresentation( [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
        {
        }

        
        /// <summary>
        /// Wraps an existing native pointer without any cast check. A wrong or zero pointer is only
        /// caught when a method later runs its CastTo_ check.
        /// </summary>
        public vtkOrientedGlyphFocalPlaneContourRepresentation(	System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
        {
        }

        private void __hook() {
        }
        /// <summary>
        /// The class holds nothing of its own to release, so both branches only forward the
        /// disposing flag to the base.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
        {
            if (disposing)
            {
                // The base call sits in a finally block, so it still runs if cleanup placed in the
                // empty try block ever throws.
                try
                {
                } finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }

        }
        

    }
}
namespace vtk {
   /// <summary>
   /// Managed wrapper adding native calls that write bounding planes and poly data into objects the
   /// caller supplies, set or get handle representations, and switch handles on or off. It keeps no
   /// managed state of its own.
   /// </summary>
   public  class vtkParallelopipedRepresentation: vtkWidgetRepresentation
    {
        
        /// <summary>
        /// Same path as the other GetClassName methods: a cast check on this instance, then the
        /// base-class name call, then an ANSI copy that returns null for a zero pointer.
        /// </summary>
        public unsafe  string GetClassName()
        {
            global::vtkParallelopipedRepresentation* mthisObj0;
            System.IntPtr  result;
            sbyte*  mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(result);
        }
        
        /// <summary>
        /// Returns a new wrapper around a new native object of the same type, built without calling
        /// vtkParallelopipedRepresentation_New.
        /// </summary>
        public unsafe  vtkParallelopipedRepresentation NewInstance()
        {
            global::vtkParallelopipedRepresentation* mthisObj0;
            System.IntPtr  result;
            global::vtkParallelopipedRepresentation* mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkParallelopipedRepresentation_NewInstance(mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkParallelopipedRepresentation( result, false);
        }
        
        /// <summary>
        /// o must not be null. The pointer must pass the vtkObject check before it is narrowed to
        /// this type.
        /// </summary>
        public static unsafe  vtkParallelopipedRepresentation SafeDownCast(vtkObject o)
        {
            global::vtkObject* mthisObj0;
            System.IntPtr  result;
            global::vtkParallelopipedRepresentation* mresult1;
            IntPtr mptr;
            mptr= o.GetNativePointer();
            mthisObj0 = (global::vtkObject*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkObject((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkParallelopipedRepresentation( result, false);
        }
        
        /// <summary>
        /// The caller owns pc and must pass a non-null vtkPlaneCollection. The method returns void,
        /// so any result from the native call can only reach the caller through pc.
        /// </summary>
        public unsafe  void GetBoundingPlanes(vtkPlaneCollection pc)
        {
           
            global::vtkParallelopipedRepresentation* mthisObj0;
           global::vtkPlaneCollection* mpc1;
           System.IntPtr  mthisObj00;
           System.IntPtr mpc10;
            mpc10= pc.GetNativePointer();
           mpc1 = (global::vtkPlaneCollection*)mpc10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mthisObj00.ToPointer();

            // pc is checked before this instance, so a bad argument raises even when this wrapper
            // is valid.
            mpc1 = global::Module1.CastTo_vtkPlaneCollection((global::vtkObjectBase*)mpc1);
            if ((IntPtr) mpc1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkParallelopipedRepresentation_GetBoundingPlanes(mthisObj0, mpc1);
            
        }
        
        /// <summary>
        /// Same pattern as GetBoundingPlanes: the caller supplies a non-null vtkPolyData, and any
        /// output can only come back through pd.
        /// </summary>
        public unsafe  void GetPolyData(vtkPolyData pd)
        {
           
            global::vtkParallelopipedRepresentation* mthisObj0;
           global::vtkPolyData* mpd1;
           System.IntPtr  mthisObj00;
           System.IntPtr mpd10;
            mpd10= pd.GetNativePointer();
           mpd1 = (global::vtkPolyData*)mpd10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mthisObj00.ToPointer();

            mpd1 = global::Module1.CastTo_vtkPolyData((global::vtkObjectBase*)mpd1);
            if ((IntPtr) mpd1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkParallelopipedRepresentation_GetPolyData(mthisObj0, mpd1);
            
        }
        
        /// <summary>
        /// Takes one handle, while the getter takes an index. The managed side does not record the
        /// handle, so it can only be read back through the native object.
        /// </summary>
        public unsafe  void SetHandleRepresentation(vtkHandleRepresentation handle)
        {
           
            global::vtkParallelopipedRepresentation* mthisObj0;
           global::vtkHandleRepresentation* mhandle1;
           System.IntPtr  mthisObj00;
           System.IntPtr mhandle10;
            mhandle10= handle.GetNativePointer();
           mhandle1 = (global::vtkHandleRepresentation*)mhandle10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mthisObj00.ToPointer();

            // handle must be non-null and be a vtkHandleRepresentation natively, or this check
            // throws ApplicationException.
            mhandle1 = global::Module1.CastTo_vtkHandleRepresentation((global::vtkObjectBase*)mhandle1);
            if ((IntPtr) mhandle1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkParallelopipedRepresentation_SetHandleRepresentation(mthisObj0, mhandle1);
            
        }
        
        /// <summary>
        /// index goes to the native call unchanged. There is no range check on the managed side, so
        /// valid values are set only by the native object.
        /// </summary>
        public unsafe  vtkHandleRepresentation GetHandleRepresentation(int index)
        {
            global::vtkParallelopipedRepresentation* mthisObj0;
            System.IntPtr  result;
            global::vtkHandleRepresentation* mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkParallelopipedRepresentation_GetHandleRepresentation(mthisObj0, index);
            result = new IntPtr(mresult1);

            // A new vtkHandleRepresentation wrapper is built on every call, even when the same
            // index is asked for twice.
            return new vtkHandleRepresentation( result, false);
        }
        
        /// <summary>
        /// Switches handles on with a single native call after the cast check. It takes no
        /// arguments and returns nothing.
        /// </summary>
        public unsafe  void HandlesOn()
        {
            
            global::vtkParallelopipedRepresentation* mthisObj0;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkParallelopipedRepresentation_HandlesOn(mthisObj0);
        }
        
        /// <summary>
        /// Counterpart of HandlesOn. It makes the same single checked call to a separate native
        /// function.
        /// </summary>
        public unsafe  void HandlesOff()
        {
            
            global::vtkParallelopipedRepresentation* mthisObj0;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkParallelopipedRepresentation*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkParallelopipedRepresentation_HandlesOff(mthisObj0);
        }
        /// <summary>
        /// Same creation pattern as the other parameterless constructors: create the native object,
        /// attach it, and dispose the wrapper if either step throws before memOwn turns true.
        /// </summary>
        public unsafe vtkParallelopipedRepresentation() : base (false)
    {
        bool memOwn = false;
        try
        {
            IntPtr mRaw = new IntPtr(global::Module1.vtkParallelopipedRepresentation_New() );
            base.SetNativePointer(mRaw);
           
            // memOwn turns true only once SetNativePointer has returned.
            memOwn = true;
        } finally
        {
            if (!memOwn)
            {
                base.Dispose(true);}
        }
    }
        
        /// <summary>
        /// Creates no native object. The flag only reaches the base constructor.
        /// </summary>
        public vtkParallelopipedRepresentation( [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
        {
        }

        
        /// <summary>
        /// Used by NewInstance and SafeDownCast. The pointer is not checked until the first method
        /// call.
        /// </summary>
        public vtkParallelopipedRepresentation(	System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
        {
        }

        private void __hook() {
        }
        /// <summary>
        /// Holds nothing of its own to release, so both branches only pass the flag on to the base.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
        {
            if (disposing)
            {
                try
                {
                } finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }

        }
        

    }
}
namespace vtk
{
   /// <summary>
   /// Managed widget wrapper whose only added call links it to a vtkParallelopipedRepresentation.
   /// The other members follow the shared pattern of class name, new instance, downcast,
   /// constructors and Dispose.
   /// </summary>
   public  class vtkParallelopipedWidget: vtkAbstractWidget
    {
        
        /// <summary>
        /// Reads the class name from the native object after the cast check. A zero name pointer
        /// gives null.
        /// </summary>
        public unsafe  string GetClassName()
        {
            global::vtkParallelopipedWidget* mthisObj0;
            System.IntPtr  result;
            sbyte*  mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkParallelopipedWidget*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedWidget((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(result);
        }
        
        /// <summary>
        /// Builds a second native widget of the same type and returns it in a new wrapper. The
        /// current widget is left as it was.
        /// </summary>
        public unsafe  vtkParallelopipedWidget NewInstance()
        {
            global::vtkParallelopipedWidget* mthisObj0;
            System.IntPtr  result;
            global::vtkParallelopipedWidget* mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkParallelopipedWidget*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedWidget((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkParallelopipedWidget_NewInstance(mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkParallelopipedWidget( result, false);
        }
        
        /// <summary>
        /// o must not be null. It must pass the vtkObject check and is then narrowed to the widget
        /// type.
        /// </summary>
        public static unsafe  vtkParallelopipedWidget SafeDownCast(vtkObject o)
        {
            global::vtkObject* mthisObj0;
            System.IntPtr  result;
            global::vtkParallelopipedWidget* mresult1;
            IntPtr mptr;
            mptr= o.GetNativePointer();
            mthisObj0 = (global::vtkObject*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkObject((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.CastTo_vtkParallelopipedWidget((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkParallelopipedWidget( result, false);
        }
        
        /// <summary>
        /// The parameter type already limits r to the representation wrapper on the managed side.
        /// The native cast check also makes sure the pointer it carries really is that type. This
        /// class offers no getter, so the link can only be read back natively.
        /// </summary>
        public unsafe  void SetRepresentation(vtkParallelopipedRepresentation r)
        {
           
            global::vtkParallelopipedWidget* mthisObj0;
           global::vtkParallelopipedRepresentation* mr1;
           System.IntPtr  mthisObj00;
           System.IntPtr mr10;
            mr10= r.GetNativePointer();
           mr1 = (global::vtkParallelopipedRepresentation*)mr10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkParallelopipedWidget*)mthisObj00.ToPointer();

            // A null r throws NullReferenceException at GetNativePointer, before either cast runs.
            mr1 = global::Module1.CastTo_vtkParallelopipedRepresentation((global::vtkObjectBase*)mr1);
            if ((IntPtr) mr1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkParallelopipedWidget((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            // Only the native pointers are passed. The managed wrapper r is not stored here.
            global::Module1.vtkParallelopipedWidget_SetRepresentation(mthisObj0, mr1);
            
        }
        /// <summary>
        /// Creates the native widget and attaches it. If either step throws, the wrapper is
        /// disposed and the exception goes on to the caller.
        /// </summary>
        public unsafe vtkParallelopipedWidget() : base (false)
    {
        bool memOwn = false;
        try
        {
            IntPtr mRaw = new IntPtr(global::Module1.vtkParallelopipedWidget_New() );
            base.SetNativePointer(mRaw);
           
            // Reached only when both the _New call and SetNativePointer have succeeded.
            memOwn = true;
        } finally
        {
            if (!memOwn)
            {
                base.Dispose(true);}
        }
    }
        
        /// <summary>
        /// Passes the flag to the base without creating a native object.
        /// </summary>
        public vtkParallelopipedWidget( [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
        {
        }

        
        /// <summary>
        /// Wraps an existing native pointer. Each later method call runs its own cast check on it.
        /// </summary>
        public vtkParallelopipedWidget(	System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
        {
        }

        private void __hook() {
        }
        /// <summary>
        /// No managed state of its own: the disposing flag goes straight to the base in both
        /// branches.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
        {
            if (disposing)
            {
                try
                {
                } finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }

        }
        

    }
}
namespace vtk
{
   /// <summary>
   /// Managed wrapper adding native calls that add, remove, clear or replace bounding planes.
   /// Single planes are passed as vtkPlane, while a whole set is passed as vtkPlanes through a
   /// separate setter.
   /// </summary>
   public  class vtkClosedSurfacePointPlacer: vtkPointPlacer
    {
        
        /// <summary>
        /// Native class name, copied to a managed string, after the usual cast check on this
        /// instance.
        /// </summary>
        public unsafe  string GetClassName()
        {
            global::vtkClosedSurfacePointPlacer* mthisObj0;
            System.IntPtr  result;
            sbyte*  mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkClosedSurfacePointPlacer*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkClosedSurfacePointPlacer((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(result);
        }
        
        /// <summary>
        /// Returns a new wrapper around a new native point placer of the same type.
        /// </summary>
        public unsafe  vtkClosedSurfacePointPlacer NewInstance()
        {
            global::vtkClosedSurfacePointPlacer* mthisObj0;
            System.IntPtr  result;
            global::vtkClosedSurfacePointPlacer* mresult1;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkClosedSurfacePointPlacer*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkClosedSurfacePointPlacer((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.vtkClosedSurfacePointPlacer_NewInstance(mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkClosedSurfacePointPlacer( result, false);
        }
        
        /// <summary>
        /// o must be non-null and pass the vtkObject check before it is narrowed to the point
        /// placer type.
        /// </summary>
        public static unsafe  vtkClosedSurfacePointPlacer SafeDownCast(vtkObject o)
        {
            global::vtkObject* mthisObj0;
            System.IntPtr  result;
            global::vtkClosedSurfacePointPlacer* mresult1;
            IntPtr mptr;
            mptr= o.GetNativePointer();
            mthisObj0 = (global::vtkObject*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkObject((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mresult1 = global::Module1.CastTo_vtkClosedSurfacePointPlacer((global::vtkObjectBase*)mthisObj0);
            result = new IntPtr(mresult1);

            return new vtkClosedSurfacePointPlacer( result, false);
        }
        
        /// <summary>
        /// Only the native pointer of plane is passed, so the managed wrapper does not need to stay
        /// alive for the plane to be referenced natively. Duplicate additions are handled entirely
        /// on the native side.
        /// </summary>
        public unsafe  void AddBoundingPlane(vtkPlane plane)
        {
           
            global::vtkClosedSurfacePointPlacer* mthisObj0;
           global::vtkPlane* mplane1;
           System.IntPtr  mthisObj00;
           System.IntPtr mplane10;
            mplane10= plane.GetNativePointer();
           mplane1 = (global::vtkPlane*)mplane10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkClosedSurfacePointPlacer*)mthisObj00.ToPointer();

            // plane must be a vtkPlane natively, or ApplicationException is thrown before this
            // instance is checked.
            mplane1 = global::Module1.CastTo_vtkPlane((global::vtkObjectBase*)mplane1);
            if ((IntPtr) mplane1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkClosedSurfacePointPlacer((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkClosedSurfacePointPlacer_AddBoundingPlane(mthisObj0, mplane1);
            
        }
        
        /// <summary>
        /// Removal is matched on the native pointer passed. A different managed wrapper around the
        /// same native plane reaches the native call with the same pointer.
        /// </summary>
        public unsafe  void RemoveBoundingPlane(vtkPlane plane)
        {
           
            global::vtkClosedSurfacePointPlacer* mthisObj0;
           global::vtkPlane* mplane1;
           System.IntPtr  mthisObj00;
           System.IntPtr mplane10;
            mplane10= plane.GetNativePointer();
           mplane1 = (global::vtkPlane*)mplane10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkClosedSurfacePointPlacer*)mthisObj00.ToPointer();

            mplane1 = global::Module1.CastTo_vtkPlane((global::vtkObjectBase*)mplane1);
            if ((IntPtr) mplane1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkClosedSurfacePointPlacer((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkClosedSurfacePointPlacer_RemoveBoundingPlane(mthisObj0, mplane1);
            
        }
        
        /// <summary>
        /// Takes no arguments. After the cast check it makes a single native call, which can be
        /// done whether or not any planes were added.
        /// </summary>
        public unsafe  void RemoveAllBoundingPlanes()
        {
            
            global::vtkClosedSurfacePointPlacer* mthisObj0;
            IntPtr mptr;
            mptr= m_instance;
            mthisObj0 = (global::vtkClosedSurfacePointPlacer*)mptr.ToPointer();

            mthisObj0 = global::Module1.CastTo_vtkClosedSurfacePointPlacer((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkClosedSurfacePointPlacer_RemoveAllBoundingPlanes(mthisObj0);
        }
        
        /// <summary>
        /// Takes a vtkPlanes object, not a single vtkPlane, so it goes through the vtkPlanes cast
        /// check and a native setter separate from AddBoundingPlane.
        /// </summary>
        public unsafe  void SetBoundingPlanes(vtkPlanes planes)
        {
           
            global::vtkClosedSurfacePointPlacer* mthisObj0;
           global::vtkPlanes* mplanes1;
           System.IntPtr  mthisObj00;
           System.IntPtr mplanes10;
            mplanes10= planes.GetNativePointer();
           mplanes1 = (global::vtkPlanes*)mplanes10.ToPointer();;
           mthisObj00= m_instance;
            mthisObj0 = (global::vtkClosedSurfacePointPlacer*)mthisObj00.ToPointer();

            // A null planes throws NullReferenceException at GetNativePointer. A non-null planes
            // of the wrong native type throws ApplicationException here.
            mplanes1 = global::Module1.CastTo_vtkPlanes((global::vtkObjectBase*)mplanes1);
            if ((IntPtr) mplanes1 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            mthisObj0 = global::Module1.CastTo_vtkClosedSurfacePointPlacer((global::vtkObjectBase*)mthisObj0);
            if ((IntPtr) mthisObj0 != IntPtr.Zero)
            {} else { throw new System.ApplicationException("Could not downcast pointer to native class."); }

            global::Module1.vtkClosedSurfacePointPlacer_SetBoundingPlanes(mthisObj0, mplanes1);
            
        }
        /// <summary>
        /// Creates and attaches the native point placer. If either step fails, the finally block
        /// disposes the wrapper before the exception propagates.
        /// </summary>
        public unsafe vtkClosedSurfacePointPlacer() : base (false)
    {
        bool memOwn = false;
        try
        {
            IntPtr mRaw = new IntPtr(global::Module1.vtkClosedSurfacePointPlacer_New() );
            base.SetNativePointer(mRaw);
           
            // The last statement in the try block, so any failure before it leaves memOwn false.
            memOwn = true;
        } finally
        {
            if (!memOwn)
            {
                base.Dispose(true);}
        }
    }
        
        /// <summary>
        /// Calls no _New function. The flag only reaches the base constructor.
        /// </summary>
        public vtkClosedSurfacePointPlacer( [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool donothing) : base(donothing)
        {
        }

        
        /// <summary>
        /// Wraps an existing native pointer. Its type is checked only when a method runs its
        /// CastTo_ call.
        /// </summary>
        public vtkClosedSurfacePointPlacer(	System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bConst) : base(native, bConst)
        {
        }

        private void __hook() {
        }
        /// <summary>
        /// Nothing of its own to free: both branches only forward the disposing flag to the base.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool disposing)
        {
            if (disposing)
            {
                try
                {
                } finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }

        }
        

    }
}
