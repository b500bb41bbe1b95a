/*
 * Wraps a native vtkAlgorithm subclass whose managed surface is a window input setter, three
 * buffer-type setters and a getter returning vtkImageData. Every instance member casts m_instance
 * through Module1.bhi and throws ApplicationException when that yields null, then forwards to one
 * native call. SetInput converts and checks the vtkWindow argument before the filter's own
 * pointer. GetOutput wraps whatever native pointer comes back in a new vtkImageData wrapper. The
 * three buffer-type setters are separate parameterless native calls (bhk, bhl, bhm), and the
 * wrapper itself records no choice between them.
 */
namespace vtk
{
    public class vtkWindowToImageFilter : vtkAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkWindowToImageFilter* arg0;
            System.IntPtr ptr0;
            sbyte* sbytePtr0;
            System.IntPtr arg0_tmp = this.m_instance;
            // bhi is this filter's cast, used by every member. A null here stops the method before
            // any native call is made.
            arg0 = Module1.bhi(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbytePtr0 = Module1.om(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) sbytePtr0));
            // PtrToStringAnsi copies the characters, so the returned string does not depend on
            // native memory afterwards.
            System.String tempReturn0 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr0);
            return tempReturn0;
        }
        
        public unsafe vtkWindowToImageFilter NewInstance()
        {
            global::vtkWindowToImageFilter* arg0;
            System.IntPtr ptr0;
            global::vtkWindowToImageFilter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhi(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bhj(((global::vtkWindowToImageFilter*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // A separate managed wrapper is created for the returned pointer on every call.
            vtkWindowToImageFilter tempvalueReturn0 = new vtkWindowToImageFilter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public static unsafe vtkWindowToImageFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            System.IntPtr ptr0;
            global::vtkWindowToImageFilter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = ((vtkObjectBase) o).GetNativePointer();
            // o is checked as a general native object first and only then narrowed to the filter
            // type below.
            arg0 = Module1.pp(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bhi(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            vtkWindowToImageFilter tempvalueReturn0 = new vtkWindowToImageFilter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe void SetInput(vtkWindow input)
        {
            global::vtkWindowToImageFilter* arg0;
            global::vtkWindow* arg1;
            System.IntPtr arg1_tmp;
            System.IntPtr arg0_tmp;
            // The window is converted with the cast for vtkWindow and checked first, so passing an
            // object of the wrong native type fails before the filter pointer is read.
            arg1_tmp = ((vtkObjectBase) input).GetNativePointer();
            arg1 = Module1.qi(((global::vtkObjectBase*) arg1_tmp.ToPointer()));
            if (!((arg1 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            arg0_tmp = this.m_instance;
            arg0 = Module1.bhi(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only the native window pointer is handed over; the managed vtkWindow is not stored
            // by this wrapper.
            Module1.bho(((global::vtkWindowToImageFilter*) arg0), ((global::vtkWindow*) arg1));
        }
        
        public unsafe void SetInputBufferTypeToRGB()
        {
            global::vtkWindowToImageFilter* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhi(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Each of the three buffer setters forwards only the filter pointer. The selection is
            // made by which native call runs, not by any argument.
            Module1.bhk(((global::vtkWindowToImageFilter*) arg0));
        }
        
        public unsafe void SetInputBufferTypeToRGBA()
        {
            global::vtkWindowToImageFilter* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhi(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Same pattern as SetInputBufferTypeToRGB, using a different native call.
            Module1.bhl(((global::vtkWindowToImageFilter*) arg0));
        }
        
        public unsafe void SetInputBufferTypeToZBuffer()
        {
            global::vtkWindowToImageFilter* arg0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhi(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Also parameterless; this is the third of the buffer-type setters.
            Module1.bhm(((global::vtkWindowToImageFilter*) arg0));
        }
        
        public unsafe vtkImageData GetOutput()
        {
            global::vtkWindowToImageFilter* arg0;
            System.IntPtr ptr0;
            global::vtkImageData* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhi(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // No update or execute call is made before fetching, so this returns whatever output
            // object the native filter currently holds.
            tempReturn0 = Module1.bhp(((global::vtkWindowToImageFilter*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // The pointer is wrapped as vtkImageData with bConst false, and each GetOutput call
            // yields a different managed object.
            vtkImageData tempvalueReturn0 = new vtkImageData(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe vtkWindowToImageFilter() : 
                base(false)
        {
            // created0 marks a completed native creation and attachment. On any earlier exception
            // the finally block disposes the partly built wrapper before the exception continues.
            bool created0 = false;
            try
            {
                System.IntPtr ptr0;
                global::vtkWindowToImageFilter* tempReturn0;
                System.IntPtr tempptrReturn0;
                tempReturn0 = Module1.bhn();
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
        
        public vtkWindowToImageFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Used to wrap pointers returned by native code without creating a new native object.
        /// </summary>
        public vtkWindowToImageFilter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// The flag is passed through unchanged; the filter wrapper owns nothing beyond what the
        /// base class manages.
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
