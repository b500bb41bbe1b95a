/*
 * Wraps a native vtkTreeWriter and returns its input as managed vtkTree objects. Each call first
 * goes through DownCastInstance, which narrows the stored pointer and throws ApplicationException
 * on failure, and then through the native writer. The input getters wrap the native result in a
 * new vtkTree on each call, so the same managed object is not returned twice. The parameterless
 * constructor creates the native writer and attaches it, and disposes the wrapper if that fails.
 */
namespace vtk
{
    public class vtkTreeWriter : vtkDataWriter
    {
        /// <summary>
        /// Every public instance method calls this first, so the class check is repeated on each
        /// call rather than done once at construction.
        /// </summary>
        private unsafe global::vtkTreeWriter* DownCastInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkTreeWriter* lhsNative = global::vtkTreeWriter.SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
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
        public new unsafe vtkTreeWriter NewInstance()
        {
            // Wraps the new native object with the pointer constructor, the same path that
            // SafeDownCast uses.
            global::vtkTreeWriter* rhsNativeRetVal = this.DownCastInstance()->NewInstance();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTreeWriter(resVal, false);
        }
        public unsafe static vtkTreeWriter SafeDownCast(vtkObject o)
        {
            // The argument is first confirmed to be a native vtkObject, and only then narrowed to
            // the writer class.
            global::System.IntPtr objectPointer = o.GetNativePointer();
            global::vtkObject* nativeObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)objectPointer.ToPointer());
            if (nativeObject == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTreeWriter* rhsNativeRetVal = global::vtkTreeWriter.SafeDownCast((global::vtkObjectBase*)nativeObject);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTreeWriter(resVal, false);
        }
        /// <summary>
        /// port is forwarded unchanged, and the native writer decides which input it names.
        /// </summary>
        public unsafe vtkTree GetInput(int port)
        {
            global::vtkTreeWriter* lhsNative = this.DownCastInstance();
            global::vtkTree* rhsNativeRetVal = lhsNative->GetInput(port);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTree(resVal, false);
        }
        public unsafe vtkTree GetInput()
        {
            global::vtkTreeWriter* lhsNative = this.DownCastInstance();
            global::vtkTree* rhsNativeRetVal = lhsNative->GetInput();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTree(resVal, false);
        }
        public unsafe vtkTreeWriter() : 
                this(false)
        {
            // The finally block disposes this wrapper only when success is still false, which
            // happens when New or SetNativePointer threw.
            bool success = false;
            try
            {
                global::vtkTreeWriter* rhsNativeRetVal = global::vtkTreeWriter.New();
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
        public vtkTreeWriter(bool @donothing) : 
                base(@donothing)
        {
        }
        public vtkTreeWriter(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
