namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>A source object that exposes methods for importing a source from a
    /// 3D array.</para>
    /// </summary>
    /// <remarks>
    /// This is a simpler way to import... if only the minimum information
    /// is needed there is no reason to use this instead of the
    /// VTKStandardImageImportFilter.
    /// 
    /// If this source is modified then it will automatically mark data boject
    /// as modified, but it will not change the data object's Update time.
    /// Therefore, if you create a source by sub-classing this one (to provide
    /// the data in a standard way) and the subclass's modified times does not
    /// get updated in a modified() method, then the source will be updated
    /// if there is another branch in the pipeline that causes the Update time.
    /// 
    /// The ImageExtent is the 6D extent of the original requested image,
    /// while DataExtent is the 6D extent of the actual buffer.
    /// The actual usable portion of the data is the intersection of
    /// these two regions.  This class (and its subclasses) will
    /// not complain if the DataExtent is bigger than the requested
    /// extent, in fact this usually happens.
    /// </remarks>
    public class vtkImageImport : vtkImageAlgorithm
    {
        #region Methods from vtkImageImport

        /// <summary>Standard methods for instances of this class.</summary>
        public string GetClassName()
        {
            // The native pointer is resolved from m_instance on each call, so no typed pointer is
            // cached that could go stale.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                // The downcast checks that the held native object is a vtkImageImport before any
                // import call is made.
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    // Throwing here guards all the void-pointer methods below against acting on a
                    // null native object.
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageImport_GetClassName_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // The class name is copied into managed memory as ANSI text.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new vtkImageImport NewInstance()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // NewInstance gives a new native importer with no buffer attached; nothing
                // imported on this object carries over to it.
                Module1.vtkImageImport* pReturn = Module1.vtkImageImport_NewInstance_link(pNative);
                IntPtr pNew = new IntPtr(pReturn);
                return new vtkImageImport(pNew, false);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public new static vtkImageImport SafeDownCast(vtkObject o)
        {
            // A null argument fails on this line before the downcast check can run.
            IntPtr pInput = o.GetNativePointer();
            unsafe
            {
                // Only this vtkObject downcast is checked for null.
                Module1.vtkObject* pNativeInput = Module1.SCOPED_vtkObject_DowncastFrom_vtkObject_link((Module1.vtkObject*)pInput.ToPointer());
                if ((IntPtr)(pNativeInput) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // An object of another type gives back null rather than a wrapper around a zero
                // pointer.
                Module1.vtkImageImport* pReturn = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pNativeInput);
                IntPtr pNew = new IntPtr(pReturn);
                if (pNew == IntPtr.Zero)
                {
                    return null;
                }
                return new vtkImageImport(pNew, false);
            }
        }
        /// <summary>
        /// <para>These are convenience methods which should only be used if</para>
        /// </summary>
        /// <param name="size">the size</param>
        /// <remarks>
        /// the VTK pipeline has NOT been instantiated.  These methods are provided
        /// to make it easy to import graphics information from other packages.
        /// Note that CopyImportVoidPointer will copy the data from the passed void
        /// pointer, thus freeing it after calling this method is safe.  The
        /// SetImportVoidPointer() method on the other hand does not make a copy of
        /// the data and so the data must not be released until the vtk pipeline is
        /// finished - a safer option is to use CopyImportVoidPointer(), especially
        /// as the copy only occurs when the pipeline is executed.
        /// </remarks>
        public void CopyImportVoidPointer(IntPtr ptr, int size)
        {
            // The remarks say the data is copied, so the caller may free ptr once this returns.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The size is an int and goes unchanged to native code, so buffers longer than
                // int.MaxValue bytes cannot be described through this overload.
                Module1.vtkImageImport_CopyImportVoidPointer_link(pNative, ptr.ToPointer(), size);
            }
        }
        /// <summary>
        /// <para>These are convenience methods which should only be used if</para>
        /// </summary>
        /// <param name="save">0 or 1</param>
        /// <remarks>
        /// the VTK pipeline has NOT been instantiated.  These methods are provided
        /// to make it easy to import graphics information from other packages.
        /// Note that CopyImportVoidPointer will copy the data from the passed void
        /// pointer, thus freeing it after calling this method is safe.  The
        /// SetImportVoidPointer() method on the other hand does not make a copy of
        /// the data and so the data must not be released until the vtk pipeline is
        /// finished - a safer option is to use CopyImportVoidPointer(), especially
        /// as the copy only occurs when the pipeline is executed.
        /// </remarks>
        public void SetImportVoidPointer(IntPtr ptr, int save)
        {
            // The remarks say this pointer is not copied: the memory must stay valid and must not
            // move until the pipeline is finished with it.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // save is documented as 0 or 1 and is passed through without any check.
                Module1.vtkImageImport_SetImportVoidPointer_link(pNative, ptr.ToPointer(), save);
            }
        }
        /// <summary>
        /// <para>These are convenience methods which should only be used if</para>
        /// </summary>
        /// <remarks>
        /// the VTK pipeline has NOT been instantiated.  These methods are provided
        /// to make it easy to import graphics information from other packages.
        /// Note that CopyImportVoidPointer will copy the data from the passed void
        /// pointer, thus freeing it after calling this method is safe.  The
        /// SetImportVoidPointer() method on the other hand does not make a copy of
        /// the data and so the data must not be released until the vtk pipeline is
        /// finished - a safer option is to use CopyImportVoidPointer(), especially
        /// as the copy only occurs when the pipeline is executed.
        /// </remarks>
        public void SetImportVoidPointer(IntPtr ptr)
        {
            // Memory passed here must stay pinned or otherwise fixed; a managed array that is not
            // pinned could be moved by the garbage collector while native code still holds its
            // address.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // This overload maps to the native entry point with the _1 suffix and takes no
                // save flag, so it uses the native default for that flag.
                Module1.vtkImageImport_SetImportVoidPointer_link_1(pNative, ptr.ToPointer());
            }
        }
        /// <summary>
        /// <para>These are convenience methods which should only be used if</para>
        /// </summary>
        /// <remarks>
        /// the VTK pipeline has NOT been instantiated.  These methods are provided
        /// to make it easy to import graphics information from other packages.
        /// Note that CopyImportVoidPointer will copy the data from the passed void
        /// pointer, thus freeing it after calling this method is safe.  The
        /// SetImportVoidPointer() method on the other hand does not make a copy of
        /// the data and so the data must not be released until the vtk pipeline is
        /// finished - a safer option is to use CopyImportVoidPointer(), especially
        /// as the copy only occurs when the pipeline is executed.
        /// </remarks>
        public IntPtr GetImportVoidPointer()
        {
            // The returned IntPtr points into native or caller-supplied memory and gives the
            // caller no ownership of it.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                void* nReturn = Module1.vtkImageImport_GetImportVoidPointer_link(pNative);
                IntPtr pReturn = new IntPtr(nReturn);
                // A zero IntPtr comes back unchanged when no buffer has been set.
                return pReturn;
            }
        }
        /// <summary>
        /// <para>Convenience methods for setting the Scalar type</para>
        /// </summary>
        /// <remarks>
        /// instead of having to use SetDataScalarType() with some
        /// mysterious VTK constant.  For example, SetDataScalarTypeToFloat() is
        /// exactly equivalent to SetDataScalarType(VTK_FLOAT).
        /// </remarks>
        public void SetDataScalarTypeToDouble()
        {
            // Each scalar-type setter must match the element type of the buffer that is imported,
            // or native code will read the bytes as the wrong type.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The remarks say this is the same as SetDataScalarType with the matching VTK
                // constant.
                Module1.vtkImageImport_SetDataScalarTypeToDouble_link(pNative);
            }
        }
        /// <summary>
        /// <para>Convenience methods for setting the Scalar type</para>
        /// </summary>
        /// <remarks>
        /// instead of having to use SetDataScalarType() with some
        /// mysterious VTK constant.  For example, SetDataScalarTypeToFloat() is
        /// exactly equivalent to SetDataScalarType(VTK_FLOAT).
        /// </remarks>
        public void SetDataScalarTypeToFloat()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The type changes only on the native object; a buffer that is already attached is
                // not converted.
                Module1.vtkImageImport_SetDataScalarTypeToFloat_link(pNative);
            }
        }
        /// <summary>
        /// <para>Convenience methods for setting the Scalar type</para>
        /// </summary>
        /// <remarks>
        /// instead of having to use SetDataScalarType() with some
        /// mysterious VTK constant.  For example, SetDataScalarTypeToFloat() is
        /// exactly equivalent to SetDataScalarType(VTK_FLOAT).
        /// </remarks>
        public void SetDataScalarTypeToInt()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Set the type before the pipeline runs, since the buffer is read only when it
                // executes.
                Module1.vtkImageImport_SetDataScalarTypeToInt_link(pNative);
            }
        }
        /// <summary>
        /// <para>Convenience methods for setting the Scalar type</para>
        /// </summary>
        /// <remarks>
        /// instead of having to use SetDataScalarType() with some
        /// mysterious VTK constant.  For example, SetDataScalarTypeToFloat() is
        /// exactly equivalent to SetDataScalarType(VTK_FLOAT).
        /// </remarks>
        public void SetDataScalarTypeToShort()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Short and unsigned short are both two bytes each, but a mismatch between them
                // turns the sign of large values wrong.
                Module1.vtkImageImport_SetDataScalarTypeToShort_link(pNative);
            }
        }
        /// <summary>
        /// <para>Convenience methods for setting the Scalar type</para>
        /// </summary>
        /// <remarks>
        /// instead of having to use SetDataScalarType() with some
        /// mysterious VTK constant.  For example, SetDataScalarTypeToFloat() is
        /// exactly equivalent to SetDataScalarType(VTK_FLOAT).
        /// </remarks>
        public void SetDataScalarTypeToUnsignedShort()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.vtkImageImport_SetDataScalarTypeToUnsignedShort_link(pNative);
            }
        }
        /// <summary>
        /// <para>Convenience methods for setting the Scalar type</para>
        /// </summary>
        /// <remarks>
        /// instead of having to use SetDataScalarType() with some
        /// mysterious VTK constant.  For example, SetDataScalarTypeToFloat() is
        /// exactly equivalent to SetDataScalarType(VTK_FLOAT).
        /// </remarks>
        public void SetDataScalarTypeToUnsignedChar()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Unsigned char is one byte for each component.
                Module1.vtkImageImport_SetDataScalarTypeToUnsignedChar_link(pNative);
            }
        }
        /// <summary>Get the data scalar type in its string form.</summary>
        public string GetDataScalarTypeAsString()
        {
            // The type name is copied into a managed string as ANSI text, so later type changes do
            // not alter a string already returned.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* pReturn = Module1.vtkImageImport_GetDataScalarTypeAsString_link(pNative);
                IntPtr pString = new IntPtr(pReturn);
                // PtrToStringAnsi returns null when the native side returns a null pointer.
                return Marshal.PtrToStringAnsi(pString);
            }
        }
        /// <summary>Set the data extent to be equal to the whole extent.</summary>
        public void SetDataExtentToWholeExtent()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Per the class remarks, the usable data is the overlap of the data and image
                // extents; making them equal means the whole buffer is used.
                Module1.vtkImageImport_SetDataExtentToWholeExtent_link(pNative);
            }
        }
        /// <summary>
        /// <para>Call the user-supplied callbacks.  These are public methods but</para>
        /// </summary>
        /// <remarks>
        /// they should only be invoked by subclasses.
        /// </remarks>
        public int InvokePipelineModifiedCallbacks()
        {
            // The remarks limit these callback triggers to subclasses, even though they are
            // public.
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The int result is passed straight through from the native callback dispatch
                // without being read here.
                return Module1.vtkImageImport_InvokePipelineModifiedCallbacks_link(pNative);
            }
        }
        /// <summary>
        /// <para>Call the user-supplied callbacks.  These are public methods but</para>
        /// </summary>
        /// <remarks>
        /// they should only be invoked by subclasses.
        /// </remarks>
        public void InvokeUpdateInformationCallbacks()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // These invokers run user-supplied callbacks; each callback runs on the calling
                // thread.
                Module1.vtkImageImport_InvokeUpdateInformationCallbacks_link(pNative);
            }
        }
        /// <summary>
        /// <para>Call the user-supplied callbacks.  These are public methods but</para>
        /// </summary>
        /// <remarks>
        /// they should only be invoked by subclasses.
        /// </remarks>
        public void InvokeExecuteInformationCallbacks()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // Nothing is checked here on the managed side; any failure comes from the
                // callbacks themselves.
                Module1.vtkImageImport_InvokeExecuteInformationCallbacks_link(pNative);
            }
        }
        /// <summary>
        /// <para>Call the user-supplied callbacks.  These are public methods but</para>
        /// </summary>
        /// <remarks>
        /// they should only be invoked by subclasses.
        /// </remarks>
        public void InvokeExecuteDataCallbacks()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // This triggers the data step of the callbacks; the buffer it fills must already
                // match the scalar type and extents.
                Module1.vtkImageImport_InvokeExecuteDataCallbacks_link(pNative);
            }
        }
        /// <summary>Compatibility methods.</summary>
        public void LegacyCheckWholeExtent()
        {
            IntPtr pThis = (IntPtr)(m_instance);
            unsafe
            {
                Module1.vtkImageImport* pNative = Module1.vtkImageImport_SCOPED_DowncastFrom_vtkImageImport_link(
                    (Module1.vtkImageImport*)pThis.ToPointer());
                if ((IntPtr)(pNative) == IntPtr.Zero)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // This is a compatibility check on the whole extent and changes no managed state.
                Module1.vtkImageImport_LegacyCheckWholeExtent_link(pNative);
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageImport()
            : base(false)
        {
            // bSuccess is set only once the native importer exists and is bound to this wrapper.
            bool bSuccess = false;
            try
            {
                unsafe
                {
                    // base(false) leaves creation to this constructor.
                    IntPtr pNew = new IntPtr(Module1.vtkImageImport_New_link());
                    SetNativePointer(pNew);
                    bSuccess = true;
                }
            }
            finally
            {
                if (!bSuccess)
                {
                    // A failed construction is disposed at once, so the base class does not keep a
                    // half-made object.
                    Dispose(true);
                }
            }
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageImport([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>Standard methods for instances of this class.</summary>
        public vtkImageImport(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        #endregion

        /// <summary>
        /// If this class was allocated by [Req Link], this method will delete native heap
        /// memory.  If the class instance is allocated within the bounds of a using statement,
        /// this method is automatially called and overrides can still call this method
        /// to perform and Dispose functionaliy.
        /// </summary>
        /// <param name="disposing">True, if called from inside the using clause.</param>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                // The empty try with cleanup in finally keeps disposal from being cut off by an
                // asynchronous abort.
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The importer adds no state of its own, so the finalizer path only forwards to
                // the base class; a buffer set with SetImportVoidPointer is not freed here.
                base.Dispose(false);
            }
        }
    }
}
