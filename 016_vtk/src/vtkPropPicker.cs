/*
 * Wraps a native prop picker, which selects props along a ray cast from a screen selection point.
 * Every method first recasts m_instance and any wrapped arguments to their native types through
 * Module1 SafeDownCast functions. It throws ApplicationException when a cast returns null, and
 * only then calls the native function. PickProp has two overloads, one of which limits the
 * candidates to a given prop collection; both return the native integer result directly.
 * Construction either creates a native picker or wraps an existing pointer.
 */
namespace vtk {
    /// <summary>
    /// vtkPropPicker - pick an actor/assembly along the pick ray.
    /// </summary>
    public class vtkPropPicker : vtkAbstractPropPicker {
        /// <summary>
        /// Returns a string that represents the name of the object (without
        /// any 'vtk' prefix).  Required by Python.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkPropPicker* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            // This recast-and-check step means the native call always receives a non-null pointer
            // of the picker type.
            vtkReturn = Module1.vtkPropPickerSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPropPicker*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The class name is read from the native object itself and copied from an ANSI C
            // string into a managed string.
            sbyte* retVal = ((sbyte*)(Module1.vtkObjectBaseGetClassName(((global::vtkObjectBase*)(((void*)(vtkReturn)))))));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ReturnAsIntPtr);
        }
        /// <summary>
        /// Returns a new instance of the same vtk class as this one.
        /// Used, for example, in prototype classes.  (Should be return type
        /// covariant.)
        /// </summary>
        public unsafe vtkPropPicker NewInstance() {
            global::vtkPropPicker* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkPropPickerSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkPropPicker*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The new native picker is wrapped with bConst false, the same way as every other
            // returned pointer in this class.
            global::vtkPropPicker* retVal = ((global::vtkPropPicker*)(Module1.vtkPropPickerNewInstance(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkPropPicker(ReturnAsIntPtr, false);
        }
        public static unsafe vtkPropPicker SafeDownCast(vtkObject o) {
            global::vtkObject* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            // Passing null throws NullReferenceException here, before any native cast is
            // attempted.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(o)).GetNativePointer();
            // The object must first be a native vtkObject. The later cast narrows it to the picker
            // type, and that result is wrapped without a further check.
            vtkReturn = Module1.vtkObjectSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkObject*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPropPicker* retVal = ((global::vtkPropPicker*)(Module1.vtkPropPickerSafeDownCast(((global::vtkObjectBase*)(((void*)(vtkReturn)))))));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkPropPicker(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Perform the pick.  Return the list of all props that lie along the
        /// pick ray in pickfrom, or in the renderer's props if no prop
        /// collection is given.  Note that pickfrom behaves as an override.
        /// </summary>
        public unsafe int PickProp(double selectionX, double selectionY, vtkRenderer renderer, vtkPropCollection pickfrom) {
            global::vtkPropPicker* vtkReturn;
            global::System.IntPtr thisPointer3;
            global::vtkPropCollection* vtkinvar0;
            global::vtkRenderer* vtkinvar1;
            global::System.IntPtr thisPointer1;
            // Arguments are converted in the order renderer, collection, then this picker. A
            // wrong-typed renderer therefore fails before the collection is examined, and any
            // failure throws before the native pick runs.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(renderer)).GetNativePointer();
            vtkinvar1 = Module1.vtkRendererSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkRenderer*)(((void*)(vtkinvar1)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // A null collection throws NullReferenceException here. To pick from the renderer's
            // own props, use the three-argument overload, which sends no collection.
            thisPointer1 = ((vtkObjectBase)(pickfrom)).GetNativePointer();
            vtkinvar0 = Module1.vtkPropCollectionSafeDownCast(((global::vtkObjectBase*)(thisPointer1.ToPointer())));
            if ((((global::vtkPropCollection*)(((void*)(vtkinvar0)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            thisPointer3 = m_instance;
            vtkReturn = Module1.vtkPropPickerSafeDownCast(((global::vtkObjectBase*)(thisPointer3.ToPointer())));
            if ((((global::vtkPropPicker*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Both selection coordinates pass through unchanged as doubles, and the integer result
            // comes straight from the native pick.
            return Module1.vtkPropPickerPickProp(vtkReturn, selectionX, selectionY, vtkinvar1, vtkinvar0);
        }
        /// <summary>
        /// Perform the pick.  Return the list of all props that lie along the
        /// pick ray in pickfrom, or in the renderer's props if no prop
        /// collection is given.  Note that pickfrom behaves as an override.
        /// </summary>
        public unsafe int PickProp(double selectionX, double selectionY, vtkRenderer renderer) {
            global::vtkPropPicker* vtkReturn;
            global::vtkRenderer* vtkinvar0;
            global::System.IntPtr thisPointer1;
            // Only the renderer is converted here, with the same cast-and-throw rule used for the
            // four-argument overload.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(renderer)).GetNativePointer();
            vtkinvar0 = Module1.vtkRendererSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkRenderer*)(((void*)(vtkinvar0)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            thisPointer1 = m_instance;
            vtkReturn = Module1.vtkPropPickerSafeDownCast(((global::vtkObjectBase*)(thisPointer1.ToPointer())));
            if ((((global::vtkPropPicker*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This calls the native overload that takes no prop collection.
            return Module1.vtkPropPickerPickProp(vtkReturn, selectionX, selectionY, vtkinvar0);
        }
        /// <summary>
        /// Instantiate the object.
        /// </summary>
        public unsafe vtkPropPicker() : 
                base(false) {
            // If creating or attaching the native picker throws, createdOK stays false. The
            // finally block then disposes the partly built wrapper, and the exception still
            // reaches the caller.
            bool createdOK = false;
            try {
                global::System.IntPtr tmp = new System.IntPtr(((void*)(Module1.vtkPropPickerNew())));
                base.SetNativePointer(tmp);
                createdOK = true;
            }
            finally {
                if ((createdOK != true)) {
                    base.Dispose(true);
                }
            }
        }
        public vtkPropPicker(bool donothing) : 
                base(donothing) {
        }
        /// <summary>
        /// Adopts an existing native pointer instead of allocating a new picker; bConst goes to the
        /// base as given.
        /// </summary>
        public vtkPropPicker(global::System.IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        private void XXXVTKCLEANERXXX() {
        }
        protected override void Dispose(bool a) {
            // An explicit Dispose forwards true to the base inside a finally block, so base
            // cleanup runs even if the try block throws; finalization forwards false.
            if (a) {
                try {
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
