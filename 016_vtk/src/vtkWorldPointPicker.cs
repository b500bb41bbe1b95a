/*
 * Wraps a native world-point picker on top of vtkAbstractPicker, giving class-name lookup,
 * NewInstance, down-casting and construction. Instance members cast m_instance through Module1.bhq
 * and throw ApplicationException when that yields null. Unlike the other wrappers' SafeDownCast,
 * this one returns null when the narrowing cast fails, while the first, general cast still throws.
 * New managed wrappers are built for every returned pointer through the (IntPtr, bool) constructor
 * with bConst false.
 */
namespace vtk
{
    public class vtkWorldPointPicker : vtkAbstractPicker
    {
        public unsafe string GetClassName()
        {
            global::vtkWorldPointPicker* arg0;
            System.IntPtr ptr0;
            sbyte* sbytePtr0;
            System.IntPtr arg0_tmp = this.m_instance;
            // bhq is this picker's cast. Both instance members throw on a null result here, unlike
            // the narrowing step in SafeDownCast.
            arg0 = Module1.bhq(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbytePtr0 = Module1.om(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) sbytePtr0));
            // The ANSI text is copied into a managed string, so the result is independent of the
            // native buffer.
            System.String tempReturn0 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr0);
            return tempReturn0;
        }
        
        public unsafe vtkWorldPointPicker NewInstance()
        {
            global::vtkWorldPointPicker* arg0;
            System.IntPtr ptr0;
            global::vtkWorldPointPicker* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhq(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bhr(((global::vtkWorldPointPicker*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            vtkWorldPointPicker tempvalueReturn0 = new vtkWorldPointPicker(tempptrReturn0, false);
            // A fresh managed wrapper is created around the returned pointer on each call.
            return tempvalueReturn0;
        }
        
        public static unsafe vtkWorldPointPicker SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            System.IntPtr ptr0;
            global::vtkWorldPointPicker* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = ((vtkObjectBase) o).GetNativePointer();
            // Only this first, general conversion reports failure by throwing. The narrower cast
            // below reports a mismatch by returning null instead, so callers must handle both
            // outcomes.
            arg0 = Module1.pp(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // A null result here means the object is not a world point picker, and null is returned.
            tempReturn0 = Module1.bhq(((global::vtkObjectBase*) arg0));
            if (tempReturn0 == null)
            {
                return null;
            }
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // Reached only with a non-null native pointer, so every wrapper SafeDownCast returns
            // here refers to an object of this class.
            vtkWorldPointPicker tempvalueReturn0 = new vtkWorldPointPicker(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe vtkWorldPointPicker() : 
                base(false)
        {
            // created0 becomes true only after the native picker is created and attached.
            // Otherwise the finally block disposes the wrapper before the exception propagates.
            bool created0 = false;
            try
            {
                System.IntPtr ptr0;
                global::vtkWorldPointPicker* tempReturn0;
                System.IntPtr tempptrReturn0;
                tempReturn0 = Module1.bht();
                ptr0 = new System.IntPtr(((void*) tempReturn0));
                tempptrReturn0 = ptr0;
                this.SetNativePointer(tempptrReturn0);
                created0 = true;
            }
            finally
            {
                if (!created0)
                    base.Dispose(true);
            }
        }
        
        public vtkWorldPointPicker([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast build their results
        /// through this constructor.
        /// </summary>
        public vtkWorldPointPicker(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// Both branches forward the same flag, so disposal is the base class's and this wrapper
        /// adds nothing to release.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                base.Dispose(true);
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
