/*
 * Exposes a native painter's id and colouring calls to managed code on top of the
 * vtkPolyDataPainter base. Every instance member turns m_instance into this native class with
 * Module1.big and throws ApplicationException when that yields null. It then forwards its
 * arguments, unchanged, to a single native call. Methods that take a managed object convert and
 * check that argument before their own pointer. Methods that return a native pointer wrap it in a
 * newly created managed object on every call. The wrapper enforces no order among ResetCurrentId
 * and the ColorBy methods; any required sequence is left to the native object.
 */
namespace vtk
{
    public class vtkIdentColoredPainter : vtkPolyDataPainter
    {
        public unsafe string GetClassName()
        {
            global::vtkIdentColoredPainter* arg0;
            System.IntPtr ptr0;
            sbyte* sbytePtr0;
            System.IntPtr arg0_tmp = this.m_instance;
            // big is the cast used for this class in every member. Repeating the null check in
            // each one keeps a wrapper around some other native type from ever reaching the
            // painter calls.
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbytePtr0 = Module1.om(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) sbytePtr0));
            // The characters are copied out at once, so the string stays valid after the native
            // object changes or goes away.
            System.String tempReturn0 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr0);
            return tempReturn0;
        }
        
        public unsafe vtkIdentColoredPainter NewInstance()
        {
            global::vtkIdentColoredPainter* arg0;
            System.IntPtr ptr0;
            global::vtkIdentColoredPainter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bih(((global::vtkIdentColoredPainter*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // bConst is false here, matching the wrappers that SafeDownCast and the other
            // pointer-returning members build.
            vtkIdentColoredPainter tempvalueReturn0 = new vtkIdentColoredPainter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public static unsafe vtkIdentColoredPainter SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            System.IntPtr ptr0;
            global::vtkIdentColoredPainter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = ((vtkObjectBase) o).GetNativePointer();
            // The first conversion goes to the general native object type. The second, below,
            // narrows it to this painter, and its result is wrapped as it stands.
            arg0 = Module1.pp(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.big(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            vtkIdentColoredPainter tempvalueReturn0 = new vtkIdentColoredPainter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing. Its whole effect happens on the native object;
        /// the managed wrapper keeps nothing to reset.
        /// </summary>
        public unsafe void ResetCurrentId()
        {
            global::vtkIdentColoredPainter* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.bij(((global::vtkIdentColoredPainter*) arg0));
        }
        
        public unsafe void ColorByConstant(uint constant)
        {
            global::vtkIdentColoredPainter* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The uint is passed through with no range check, so every value from 0 to 4294967295
            // reaches native code exactly as given.
            Module1.bik(((global::vtkIdentColoredPainter*) arg0), ((uint) constant));
        }
        
        public unsafe void ColorByIncreasingIdent(uint plane)
        {
            global::vtkIdentColoredPainter* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // plane is forwarded unchecked in the same way as constant, so any unsigned value is
            // accepted here.
            Module1.bil(((global::vtkIdentColoredPainter*) arg0), ((uint) plane));
        }
        
        public unsafe void ColorByActorId(vtkProp ActorId)
        {
            global::vtkIdentColoredPainter* arg0;
            global::vtkProp* arg1;
            System.IntPtr arg1_tmp;
            System.IntPtr arg0_tmp;
            // ActorId is converted and checked before this painter's own pointer. A prop argument
            // of the wrong native type therefore raises the exception even when the painter itself
            // is valid.
            arg1_tmp = ((vtkObjectBase) ActorId).GetNativePointer();
            arg1 = Module1.ov(((global::vtkObjectBase*) arg1_tmp.ToPointer()));
            if (!((arg1 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            arg0_tmp = this.m_instance;
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The native call receives the prop's native pointer, not the managed vtkProp object.
            Module1.bim(((global::vtkIdentColoredPainter*) arg0), ((global::vtkProp*) arg1));
        }
        
        public unsafe void ColorByVertex()
        {
            global::vtkIdentColoredPainter* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Like ResetCurrentId, this forwards nothing but the painter pointer.
            Module1.bin(((global::vtkIdentColoredPainter*) arg0));
        }
        
        public unsafe vtkProp GetActorFromId(int id)
        {
            global::vtkIdentColoredPainter* arg0;
            System.IntPtr ptr0;
            global::vtkProp* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.big(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // id is a signed int, so negative values also reach the native call unchanged.
            tempReturn0 = Module1.bio(((global::vtkIdentColoredPainter*) arg0), ((int) id));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // The pointer is always wrapped as a plain vtkProp, never a more derived wrapper, even
            // if the native object is a subclass. Callers wanting a derived type must down-cast it
            // themselves, and each call returns a distinct managed object.
            vtkProp tempvalueReturn0 = new vtkProp(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe vtkIdentColoredPainter() : 
                base(false)
        {
            bool created0 = false;
            try
            {
                System.IntPtr ptr0;
                global::vtkIdentColoredPainter* tempReturn0;
                System.IntPtr tempptrReturn0;
                // The native object is created first and attached with SetNativePointer. created0
                // is set only after that succeeds, so a throw from either step leaves it false for
                // the finally block.
                tempReturn0 = Module1.bii();
                ptr0 = new System.IntPtr(((void*) tempReturn0));
                tempptrReturn0 = ptr0;
                this.SetNativePointer(tempptrReturn0);
                created0 = true;
            }
            finally
            {
                // Disposing here releases whatever the base class set up before the failure, so a
                // half-constructed wrapper is not left for the finalizer.
                if (!created0)
                    base.Dispose(true);
            }
        }
        
        public vtkIdentColoredPainter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Used by NewInstance and SafeDownCast to wrap a pointer that already exists instead of
        /// creating a new native object.
        /// </summary>
        public vtkIdentColoredPainter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// Both paths forward the flag as is; the class has no extra resources, so its disposal is
        /// the base class's.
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
