/*
 * Wraps a native vtkTreeReader so managed code can get and replace its tree output. Each instance
 * method narrows m_instance through DownCastInstance before calling the native reader, so a
 * wrapper whose pointer belongs to another class throws instead of making the call. The output
 * getters wrap the returned native pointer in a new vtkTree on each call. SetOutput unwraps a
 * managed vtkTree, checks its native class and passes its pointer down. Only the parameterless
 * constructor creates a native reader; the other constructors pass their arguments to the base
 * class.
 */
namespace vtk
{
    public class vtkTreeReader : vtkDataReader
    {
        /// <summary>
        /// Returns the typed native pointer that every instance method uses, or throws
        /// ApplicationException if the cast gives null.
        /// </summary>
        private unsafe global::vtkTreeReader* DownCastInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkTreeReader* lhsNative = global::vtkTreeReader.SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
            if (lhsNative == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return lhsNative;
        }
        public new unsafe string GetClassName()
        {
            // The class name arrives as a native ANSI string, and PtrToStringAnsi copies it into a
            // managed string.
            sbyte* rhsNativeRetVal = this.DownCastInstance()->GetClassName();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(resVal);
        }
        public new unsafe vtkTreeReader NewInstance()
        {
            global::vtkTreeReader* rhsNativeRetVal = this.DownCastInstance()->NewInstance();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTreeReader(resVal, false);
        }
        public unsafe static vtkTreeReader SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = o.GetNativePointer();
            global::vtkObject* nativeObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)objectPointer.ToPointer());
            if (nativeObject == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTreeReader* rhsNativeRetVal = global::vtkTreeReader.SafeDownCast((global::vtkObjectBase*)nativeObject);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTreeReader(resVal, false);
        }
        /// <summary>
        /// idx is handed to the native reader unchanged, with no range check on the managed side.
        /// </summary>
        public unsafe vtkTree GetOutput(int idx)
        {
            global::vtkTreeReader* lhsNative = this.DownCastInstance();
            global::vtkTree* rhsNativeRetVal = lhsNative->GetOutput(idx);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTree(resVal, false);
        }
        public unsafe vtkTree GetOutput()
        {
            global::vtkTreeReader* lhsNative = this.DownCastInstance();
            global::vtkTree* rhsNativeRetVal = lhsNative->GetOutput();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTree(resVal, false);
        }
        public unsafe void SetOutput(vtkTree output)
        {
            // A null output throws NullReferenceException at this call. An output whose native
            // object is not a vtkTree throws ApplicationException below. Both happen before this
            // reader is narrowed.
            global::System.IntPtr outputPointer = output.GetNativePointer();
            global::vtkTree* rhsNative = global::vtkTree.SafeDownCast((global::vtkObjectBase*)outputPointer.ToPointer());
            if (rhsNative == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTreeReader* lhsNative = this.DownCastInstance();
            lhsNative->SetOutput(rhsNative);
        }
        public unsafe vtkTreeReader() : 
                this(false)
        {
            // success becomes true only after the native pointer is attached. Otherwise the
            // finally block disposes this wrapper and the exception propagates.
            bool success = false;
            try
            {
                global::vtkTreeReader* rhsNativeRetVal = global::vtkTreeReader.New();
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
        public vtkTreeReader(bool @donothing) : 
                base(@donothing)
        {
        }
        public vtkTreeReader(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
