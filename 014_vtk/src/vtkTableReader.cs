/*
 * Wraps a native vtkTableReader and exposes its table output as managed vtkTable objects. The
 * output getters build a new vtkTable wrapper around the native pointer on every call, so two
 * calls give two distinct managed objects for the same native table. SetOutput works the other
 * way: it unwraps a managed vtkTable, checks its native class and hands the pointer to the reader.
 * Every instance method reaches the native reader through DownCastInstance, and the parameterless
 * constructor makes that possible by attaching a newly created native object.
 */
namespace vtk
{
    public class vtkTableReader : vtkDataReader
    {
        /// <summary>
        /// Casts m_instance to the native table reader on each call and throws ApplicationException
        /// when the cast fails.
        /// </summary>
        private unsafe global::vtkTableReader* DownCastInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkTableReader* lhsNative = global::vtkTableReader.SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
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
        public new unsafe vtkTableReader NewInstance()
        {
            global::vtkTableReader* rhsNativeRetVal = this.DownCastInstance()->NewInstance();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTableReader(resVal, false);
        }
        public unsafe static vtkTableReader SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = o.GetNativePointer();
            global::vtkObject* nativeObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)objectPointer.ToPointer());
            if (nativeObject == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTableReader* rhsNativeRetVal = global::vtkTableReader.SafeDownCast((global::vtkObjectBase*)nativeObject);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTableReader(resVal, false);
        }
        /// <summary>
        /// idx selects which output the native reader returns. It is passed on unchecked, so the
        /// valid range is whatever the native reader accepts.
        /// </summary>
        public unsafe vtkTable GetOutput(int idx)
        {
            global::vtkTableReader* lhsNative = this.DownCastInstance();
            global::vtkTable* rhsNativeRetVal = lhsNative->GetOutput(idx);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            // Each call makes a fresh wrapper around the returned pointer, passing false as bConst
            // like every other wrapper built in this class.
            return new vtkTable(resVal, false);
        }
        public unsafe vtkTable GetOutput()
        {
            global::vtkTableReader* lhsNative = this.DownCastInstance();
            global::vtkTable* rhsNativeRetVal = lhsNative->GetOutput();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTable(resVal, false);
        }
        public unsafe void SetOutput(vtkTable output)
        {
            // The argument is unwrapped and checked before this reader's own pointer. An output of
            // the wrong native class therefore throws ApplicationException without the reader
            // being touched.
            global::System.IntPtr outputPointer = output.GetNativePointer();
            global::vtkTable* rhsNative = global::vtkTable.SafeDownCast((global::vtkObjectBase*)outputPointer.ToPointer());
            if (rhsNative == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTableReader* lhsNative = this.DownCastInstance();
            lhsNative->SetOutput(rhsNative);
        }
        public unsafe vtkTableReader() : 
                this(false)
        {
            bool success = false;
            try
            {
                // Any exception from New or SetNativePointer leaves success false. The finally
                // block then disposes this wrapper, and the exception continues to the caller.
                global::vtkTableReader* rhsNativeRetVal = global::vtkTableReader.New();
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
        public vtkTableReader(bool @donothing) : 
                base(@donothing)
        {
        }
        public vtkTableReader(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
