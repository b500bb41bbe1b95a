/*
 * Wraps a native vtkTableWriter and exposes its input as managed vtkTable objects. Each instance
 * method gets a typed native pointer through DownCastInstance and forwards the call. The input
 * getters wrap the returned pointer in a new vtkTable on every call. The parameterless constructor
 * creates and attaches the native writer, while the pointer constructor adopts one produced by
 * NewInstance or SafeDownCast.
 */
namespace vtk
{
    public class vtkTableWriter : vtkDataWriter
    {
        /// <summary>
        /// Throws ApplicationException when m_instance cannot be cast to the native writer class.
        /// Every method below relies on this to stop before making a native call.
        /// </summary>
        private unsafe global::vtkTableWriter* DownCastInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkTableWriter* lhsNative = global::vtkTableWriter.SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
            if (lhsNative == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return lhsNative;
        }
        public new unsafe string GetClassName()
        {
            sbyte* rhsNativeRetVal = this.DownCastInstance()->GetClassName();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(resVal);
        }
        public new unsafe vtkTableWriter NewInstance()
        {
            global::vtkTableWriter* rhsNativeRetVal = this.DownCastInstance()->NewInstance();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTableWriter(resVal, false);
        }
        public unsafe static vtkTableWriter SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = o.GetNativePointer();
            // An object whose native pointer is not a vtkObject is rejected here with
            // ApplicationException.
            global::vtkObject* nativeObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)objectPointer.ToPointer());
            if (nativeObject == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTableWriter* rhsNativeRetVal = global::vtkTableWriter.SafeDownCast((global::vtkObjectBase*)nativeObject);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTableWriter(resVal, false);
        }
        /// <summary>
        /// port is passed unchanged to the native writer, which decides which input it refers to.
        /// </summary>
        public unsafe vtkTable GetInput(int port)
        {
            global::vtkTableWriter* lhsNative = this.DownCastInstance();
            global::vtkTable* rhsNativeRetVal = lhsNative->GetInput(port);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTable(resVal, false);
        }
        /// <summary>
        /// This overload lets the native writer pick the input. The result is still wrapped in a
        /// new managed vtkTable each time.
        /// </summary>
        public unsafe vtkTable GetInput()
        {
            global::vtkTableWriter* lhsNative = this.DownCastInstance();
            global::vtkTable* rhsNativeRetVal = lhsNative->GetInput();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTable(resVal, false);
        }
        public unsafe vtkTableWriter() : 
                this(false)
        {
            bool success = false;
            try
            {
                // A failure in New or SetNativePointer leaves success false, so the finally block
                // disposes this wrapper before the exception reaches the caller.
                global::vtkTableWriter* rhsNativeRetVal = global::vtkTableWriter.New();
                this.SetNativePointer(new global::System.IntPtr((void*)rhsNativeRetVal));
                success = true;
            }
            finally
            {
                if (!success)
                {
                    this.Dispose(true);
                }
            }
        }
        public vtkTableWriter(bool @donothing) : 
                base(@donothing)
        {
        }
        public vtkTableWriter(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
