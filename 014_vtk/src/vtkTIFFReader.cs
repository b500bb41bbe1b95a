/*
 * Wraps a native vtkTIFFReader object so managed code can call it through an unmanaged pointer
 * held in m_instance. Each instance method first gets a typed pointer from DownCastInstance, then
 * calls the native member and converts any returned pointer or string into managed form. A wrapper
 * gets its native object in one of two ways: the parameterless constructor creates one, and the
 * pointer constructor adopts an existing one.
 */
namespace vtk
{
    public class vtkTIFFReader : vtkImageReader2
    {
        /// <summary>
        /// Casts the stored pointer to the native class again on every call and throws
        /// ApplicationException when the cast gives null. A wrapper holding an object of another
        /// class therefore fails here, not inside the native call.
        /// </summary>
        private unsafe global::vtkTIFFReader* DownCastInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkTIFFReader* lhsNative = global::vtkTIFFReader.SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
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
            // PtrToStringAnsi copies the native characters into a new managed string, so the
            // result does not depend on the native buffer afterwards.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(resVal);
        }
        public new unsafe vtkTIFFReader NewInstance()
        {
            global::vtkTIFFReader* rhsNativeRetVal = this.DownCastInstance()->NewInstance();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTIFFReader(resVal, false);
        }
        public unsafe static vtkTIFFReader SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = o.GetNativePointer();
            global::vtkObject* nativeObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)objectPointer.ToPointer());
            if (nativeObject == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkTIFFReader* rhsNativeRetVal = global::vtkTIFFReader.SafeDownCast((global::vtkObjectBase*)nativeObject);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkTIFFReader(resVal, false);
        }
        public new unsafe void InitializeColors()
        {
            this.DownCastInstance()->InitializeColors();
        }
        /// <summary>
        /// orientationType is passed to the native reader as an unsigned value, with no check on
        /// the managed side.
        /// </summary>
        public unsafe void SetOrientationType(uint orientationType)
        {
            this.DownCastInstance()->SetOrientationType(orientationType);
        }
        public unsafe vtkTIFFReader() : 
                this(false)
        {
            bool success = false;
            try
            {
                // If New or SetNativePointer throws, success stays false and the finally block
                // disposes the half-built wrapper. There is no catch, so the exception still
                // reaches the caller.
                global::vtkTIFFReader* rhsNativeRetVal = global::vtkTIFFReader.New();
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
        public vtkTIFFReader(bool @donothing) : 
                base(@donothing)
        {
        }
        public vtkTIFFReader(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
