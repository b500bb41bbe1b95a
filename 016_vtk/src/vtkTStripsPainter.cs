/*
 * Wraps the native vtkTStripsPainter for managed callers. Over the vtkPrimitivePainter base it
 * adds class-name lookup, NewInstance, down-casting and construction. Each instance member
 * resolves m_instance through Module1.bek, raises ApplicationException if that gives null, and
 * then makes one native call. Returned pointers are wrapped by the (IntPtr, bool) constructor with
 * bConst false.
 */
namespace vtk
{
    public class vtkTStripsPainter : vtkPrimitivePainter
    {
        public unsafe string GetClassName()
        {
            global::vtkTStripsPainter* arg0;
            System.IntPtr ptr0;
            sbyte* sbytePtr0;
            System.IntPtr arg0_tmp = this.m_instance;
            // bek converts the stored pointer to this painter's native type, and every member here
            // relies on that same conversion.
            arg0 = Module1.bek(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbytePtr0 = Module1.om(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) sbytePtr0));
            // The ANSI text is copied into a managed string right away, so the result does not
            // point into native memory.
            System.String tempReturn0 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr0);
            return tempReturn0;
        }
        
        public unsafe vtkTStripsPainter NewInstance()
        {
            global::vtkTStripsPainter* arg0;
            System.IntPtr ptr0;
            global::vtkTStripsPainter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bek(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bel(((global::vtkTStripsPainter*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // A new managed wrapper is created for the returned pointer; repeated calls give
            // different managed objects.
            vtkTStripsPainter tempvalueReturn0 = new vtkTStripsPainter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public static unsafe vtkTStripsPainter SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            System.IntPtr ptr0;
            global::vtkTStripsPainter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = ((vtkObjectBase) o).GetNativePointer();
            // o is reduced to its native vtkObject pointer and checked before the narrower cast
            // below.
            arg0 = Module1.pp(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This narrows the checked pointer to vtkTStripsPainter, and the result is wrapped
            // directly.
            tempReturn0 = Module1.bek(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            vtkTStripsPainter tempvalueReturn0 = new vtkTStripsPainter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe vtkTStripsPainter() : 
                base(false)
        {
            // The flag goes true only once the native object is created and attached. Any
            // exception before that runs the finally block with false, which disposes the partly
            // built wrapper.
            bool created0 = false;
            try
            {
                System.IntPtr ptr0;
                global::vtkTStripsPainter* tempReturn0;
                System.IntPtr tempptrReturn0;
                tempReturn0 = Module1.bem();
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
        
        public vtkTStripsPainter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Attaches an existing native pointer rather than creating one; both NewInstance and
        /// SafeDownCast construct through here.
        /// </summary>
        public vtkTStripsPainter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// The disposing flag is passed to the base unchanged in both branches, since this wrapper
        /// holds nothing of its own.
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
