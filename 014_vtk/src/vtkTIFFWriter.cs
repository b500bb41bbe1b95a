/*
 * Wraps a native vtkTIFFWriter object in the vtk namespace and forwards each call through a typed
 * unmanaged pointer. Each of the five SetCompressionTo members passes one choice to the native
 * writer and keeps no managed state, so only the native object holds the selected compression. The
 * parameterless constructor creates the native writer. The other two constructors only pass their
 * arguments to the base class, and one of them wraps a pointer that already exists.
 */
namespace vtk
{
    public class vtkTIFFWriter : vtkImageWriter
    {
        /// <summary>
        /// Returns the stored pointer cast to the native writer class and throws
        /// ApplicationException if the cast gives null. Every instance method below depends on this
        /// check.
        /// </summary>
        private unsafe global::vtkTIFFWriter* DownCastInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkTIFFWriter* lhsNative = global::vtkTIFFWriter.SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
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
        public new unsafe vtkTIFFWriter NewInstance()
        {
            // Asks the native object for a fresh instance of its class and wraps it with the
            // pointer constructor, passing false as bConst.
            global::vtkTIFFWriter* rhsNativeRetVal = this.DownCastInstance()->NewInstance();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTIFFWriter(resVal, false);
        }
        public unsafe static vtkTIFFWriter SafeDownCast(vtkObject o)
        {
            // A null argument throws NullReferenceException here, before any native check runs.
            global::System.IntPtr objectPointer = o.GetNativePointer();
            global::vtkObject* nativeObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)objectPointer.ToPointer());
            // Rejects an object whose native pointer is not a vtkObject before narrowing it to the
            // writer class.
            if (nativeObject == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTIFFWriter* rhsNativeRetVal = global::vtkTIFFWriter.SafeDownCast((global::vtkObjectBase*)nativeObject);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTIFFWriter(resVal, false);
        }
        public unsafe void SetCompressionToNoCompression()
        {
            this.DownCastInstance()->SetCompressionToNoCompression();
        }
        public unsafe void SetCompressionToPackBits()
        {
            this.DownCastInstance()->SetCompressionToPackBits();
        }
        public unsafe void SetCompressionToJPEG()
        {
            this.DownCastInstance()->SetCompressionToJPEG();
        }
        public unsafe void SetCompressionToDeflate()
        {
            this.DownCastInstance()->SetCompressionToDeflate();
        }
        public unsafe void SetCompressionToLZW()
        {
            this.DownCastInstance()->SetCompressionToLZW();
        }
        public unsafe vtkTIFFWriter() : 
                this(false)
        {
            // The flag lets the finally block tell a finished construction from one cut short by
            // an exception, so only the failed case disposes this wrapper.
            bool success = false;
            try
            {
                global::vtkTIFFWriter* rhsNativeRetVal = global::vtkTIFFWriter.New();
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
        public vtkTIFFWriter(bool @donothing) : 
                base(@donothing)
        {
        }
        public vtkTIFFWriter(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
