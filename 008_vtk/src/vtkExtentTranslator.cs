/*
 * Gives .NET code access to a native VTK extent translator; here it exposes the class name,
 * instance creation, casting and four split-mode setters. Each method narrows m_instance to the
 * translator type, throws ApplicationException when that yields zero, and then makes one native
 * call. The class declares no fields, so the chosen split mode lives only in the native object.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    ///  Provides methods for splitting structured
    ///          extents.
    /// </summary>
    /// <remarks>
    ///  Provides methods for splitting structured
    ///          extents.
    /// </remarks>
    public partial class vtkExtentTranslator : vtkObject
    {
        #region Methods
        /// <summary>
        /// Get the name of this class.
        /// This replaces the Instance->GetClassName() of older wrappings
        /// </summary>
        unsafe public string GetClassName()
        {
            global::vtkExtentTranslator* pReturn = global::vtkExtentTranslatorC.vtkExtentTranslator_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr vStr = (global::System.IntPtr)global::vtkObjectC.vtkObject_GetClassName(pReturn);
            // PtrToStringAnsi copies the native name into a managed string; a zero pointer gives
            // null.
            return Marshal.PtrToStringAnsi(vStr);
        } //GetClassName()
        /// <summary>
        /// Replacement for up-casting with a C++ object of type
        /// this class.
        /// </summary>
        unsafe public new vtkExtentTranslator NewInstance()
        {
            global::vtkExtentTranslator* pReturn = global::vtkExtentTranslatorC.vtkExtentTranslator_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from the native NewInstance entry point is wrapped through the IntPtr
            // constructor with bConst false.
            global::vtkExtentTranslator * tReturn = global::vtkExtentTranslatorC.vtkExtentTranslator_NewInstance_03(pReturn);
            global::System.IntPtr pTempReturn = (global::System.IntPtr)tReturn;
            return new vtkExtentTranslator(pTempReturn, false);
        } //NewInstance()
        /// <summary>
        /// Dynamically cast a vtkObject to type vtkExtentTranslator.
        /// Return null points if the cast fails.
        /// 
        /// </summary>
        unsafe public new static vtkExtentTranslator SafeDownCast(vtkObject o)
        {
            // The generic cast only confirms that o refers to a native VTK object and throws
            // ApplicationException otherwise; the result of the translator-specific cast is then
            // wrapped as returned. A null o throws NullReferenceException at GetNativePointer.
            global::vtkObject* oo = (global::vtkObject*)global::vtkObjectBaseC.vtkObjectBase_VTKDownCast(o.GetNativePointer());
            if (IntPtr.Zero == (IntPtr)oo)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentTranslator * temp;
            temp = global::vtkExtentTranslatorC.vtkExtentTranslator_SafeDownCast(oo);
            global::System.IntPtr pTemp = (global::System.IntPtr)temp;
            return new vtkExtentTranslator(pTemp, false);
        } //SafeDownCast()
        /// <summary>
        /// The four SetSplitModeTo methods differ only in which argument-free native entry point
        /// they call. Each makes exactly one call and returns nothing, so none of them reports
        /// whether the mode took effect.
        /// </summary>
        unsafe public void SetSplitModeToBlock()
        {
            global::vtkExtentTranslator* pReturn = global::vtkExtentTranslatorC.vtkExtentTranslator_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentTranslatorC.vtkExtentTranslator_SetSplitModeToBlock(pReturn);
        } //SetSplitModeToBlock()
        unsafe public void SetSplitModeToXSlab()
        {
            global::vtkExtentTranslator* pReturn = global::vtkExtentTranslatorC.vtkExtentTranslator_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentTranslatorC.vtkExtentTranslator_SetSplitModeToXSlab(pReturn);
        } //SetSplitModeToXSlab()
        unsafe public void SetSplitModeToYSlab()
        {
            global::vtkExtentTranslator* pReturn = global::vtkExtentTranslatorC.vtkExtentTranslator_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentTranslatorC.vtkExtentTranslator_SetSplitModeToYSlab(pReturn);
        } //SetSplitModeToYSlab()
        unsafe public void SetSplitModeToZSlab()
        {
            global::vtkExtentTranslator* pReturn = global::vtkExtentTranslatorC.vtkExtentTranslator_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentTranslatorC.vtkExtentTranslator_SetSplitModeToZSlab(pReturn);
        } //SetSplitModeToZSlab()
        #endregion
        #region Constructors & Destructors
        /// <summary>
        /// The flag becomes true only after the native factory and SetNativePointer both return, so
        /// a failure in either leaves it false and triggers the cleanup in finally.
        /// </summary>
        unsafe public vtkExtentTranslator() 
            :base(false)
        {
            bool ownsCppPointer = false;
            try
            {
                global::System.IntPtr vtkObjectPointer = (global::System.IntPtr)global::vtkExtentTranslatorC.vtkExtentTranslator_New();
                SetNativePointer(vtkObjectPointer);
                ownsCppPointer = true;
            }
            finally
            {
                if ( !ownsCppPointer )
                {
                    // The C++ object already has been created, but something else went wrong and
                    // the constructor will throw an exception. So we have to release this object.
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Forwards the flag to the base class without creating a native object.
        /// </summary>
        public vtkExtentTranslator(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer; used by NewInstance and SafeDownCast.
        /// </summary>
        public vtkExtentTranslator(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }
        #endregion
    }
}
