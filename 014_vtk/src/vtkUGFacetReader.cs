/*
 * Wraps a native vtkUGFacetReader, a vtkPolyDataAlgorithm, and forwards queries about its parts
 * and its point locator. Each instance method narrows m_instance through DownCastInstance and then
 * calls the native reader. The part queries return the native values unchanged. SetLocator checks
 * that the managed locator holds a native vtkPointLocator before passing it down. The
 * parameterless constructor creates and attaches the native reader, and the other constructors
 * only forward their arguments to the base class.
 */
namespace vtk
{
    public class vtkUGFacetReader : vtkPolyDataAlgorithm
    {
        /// <summary>
        /// Throws ApplicationException when the stored pointer is not of the native reader class,
        /// so no method below calls into a mismatched object.
        /// </summary>
        private unsafe global::vtkUGFacetReader* DownCastInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkUGFacetReader* lhsNative = global::vtkUGFacetReader.SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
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
        public new unsafe vtkUGFacetReader NewInstance()
        {
            global::vtkUGFacetReader* rhsNativeRetVal = this.DownCastInstance()->NewInstance();
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkUGFacetReader(resVal, false);
        }
        public unsafe static vtkUGFacetReader SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = o.GetNativePointer();
            global::vtkObject* nativeObject = global::vtkObject.SafeDownCast((global::vtkObjectBase*)objectPointer.ToPointer());
            if (nativeObject == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkUGFacetReader* rhsNativeRetVal = global::vtkUGFacetReader.SafeDownCast((global::vtkObjectBase*)nativeObject);
            global::System.IntPtr resVal = new global::System.IntPtr((void*)rhsNativeRetVal);
            return new vtkUGFacetReader(resVal, false);
        }
        /// <summary>
        /// The count comes straight from the native reader. Nothing is cached in the wrapper, so
        /// each call asks again.
        /// </summary>
        public unsafe int GetNumberOfParts()
        {
            int rhsNativeRetVal = this.DownCastInstance()->GetNumberOfParts();
            return rhsNativeRetVal;
        }
        /// <summary>
        /// partId is passed on without a range check, and the native result is returned as a short.
        /// </summary>
        public unsafe short GetPartColorIndex(int partId)
        {
            int rhsNative = partId;
            short rhsNativeRetVal = this.DownCastInstance()->GetPartColorIndex(rhsNative);
            return (short)rhsNativeRetVal;
        }
        public unsafe void SetLocator(vtkPointLocator locator)
        {
            // A locator whose native object is not a vtkPointLocator throws ApplicationException
            // before the reader is narrowed. In that case native SetLocator is never called, so
            // the reader's locator stays as it was.
            global::System.IntPtr locatorPointer = locator.GetNativePointer();
            global::vtkPointLocator* rhsNative = global::vtkPointLocator.SafeDownCast((global::vtkObjectBase*)locatorPointer.ToPointer());
            if (rhsNative == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkUGFacetReader* lhsNative = this.DownCastInstance();
            lhsNative->SetLocator(rhsNative);
        }
        /// <summary>
        /// Forwards to the native reader. Any locator it makes lives on the native side; no managed
        /// wrapper is created here.
        /// </summary>
        public unsafe void CreateDefaultLocator()
        {
            this.DownCastInstance()->CreateDefaultLocator();
        }
        public unsafe vtkUGFacetReader() : 
                this(false)
        {
            bool success = false;
            try
            {
                // If New or SetNativePointer throws, success stays false and the finally block
                // disposes this wrapper before the exception propagates.
                global::vtkUGFacetReader* rhsNativeRetVal = global::vtkUGFacetReader.New();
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
        public vtkUGFacetReader(bool @donothing) : 
                base(@donothing)
        {
        }
        public vtkUGFacetReader(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
