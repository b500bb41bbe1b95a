/*
 * Lets .NET code call a native VTK numeric-conversion object, mostly through test entry points.
 * Each method narrows m_instance to this type, throws ApplicationException when that gives zero,
 * then forwards its arguments. The Test methods send one double and return the native int
 * unchanged, SetReservedFracBits sends an int setting, and PerformanceTests takes and returns
 * nothing. No conversion is done in C#: every result comes from native code, and settings persist
 * only in the native object because the class declares no fields.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    ///  (advanced) Fast conversion between double and
    ///          int
    /// </summary>
    /// <remarks>
    ///  (advanced) Fast conversion between double and
    ///          int
    /// </remarks>
    public class vtkFastNumericConversion : vtkObject
    {
        #region Methods
        /// <summary>
        /// Get the name of this class.
        /// This replaces the Instance->GetClassName() of older wrappings
        /// </summary>
        unsafe public string GetClassName()
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr vStr = (global::System.IntPtr)global::vtkObjectC.vtkObject_GetClassName(pReturn);
            // The native class name is copied into a managed string; a zero pointer gives null.
            return Marshal.PtrToStringAnsi(vStr);
        } //GetClassName()
        /// <summary>
        /// Replacement for up-casting with a C++ object of type
        /// this class.
        /// </summary>
        unsafe public new vtkFastNumericConversion NewInstance()
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The native factory pointer is wrapped through the IntPtr constructor with bConst
            // false, as SafeDownCast does.
            global::vtkFastNumericConversion * tReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_NewInstance_03(pReturn);
            global::System.IntPtr pTempReturn = (global::System.IntPtr)tReturn;
            return new vtkFastNumericConversion(pTempReturn, false);
        } //NewInstance()
        /// <summary>
        /// Dynamically cast a vtkObject to type vtkFastNumericConversion.
        /// Return null points if the cast fails.
        /// 
        /// </summary>
        unsafe public new static vtkFastNumericConversion SafeDownCast(vtkObject o)
        {
            // A null o throws NullReferenceException at GetNativePointer, and a non-VTK pointer
            // throws ApplicationException; otherwise the narrowed pointer is wrapped as returned.
            global::vtkObject* oo = (global::vtkObject*)global::vtkObjectBaseC.vtkObjectBase_VTKDownCast(o.GetNativePointer());
            if (IntPtr.Zero == (IntPtr)oo)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFastNumericConversion * temp;
            temp = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(oo);
            global::System.IntPtr pTemp = (global::System.IntPtr)temp;
            return new vtkFastNumericConversion(pTemp, false);
        } //SafeDownCast()
        /// <summary>
        /// (for unit testing) Methods to test the correctness and performance of
        /// the conversion methods.
        /// </summary>
        unsafe public int TestQuickFloor(double val)
        {
            // val is passed as a double and the native int is returned as is; any flooring or
            // rounding is done natively, none by C# casts.
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkFastNumericConversionC.vtkFastNumericConversion_TestQuickFloor(pReturn, val);
        } //TestQuickFloor()
        /// <summary>
        /// Same pass-through as TestQuickFloor but with a different native entry point, so calling
        /// both with the same val, for example -2.5, compares the two native floor routines
        /// directly.
        /// </summary>
        unsafe public int TestSafeFloor(double val)
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkFastNumericConversionC.vtkFastNumericConversion_TestSafeFloor(pReturn, val);
        } //TestSafeFloor()
        /// <summary>
        /// A single native call; the double is not pre-rounded here, so values such as 0.5 reach
        /// native code exactly as given.
        /// </summary>
        unsafe public int TestRound(double val)
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkFastNumericConversionC.vtkFastNumericConversion_TestRound(pReturn, val);
        } //TestRound()
        /// <summary>
        /// TestConvertFixedPointIntPart and TestConvertFixedPointFracPart make separate native
        /// calls on the same native object that SetReservedFracBits is called on; this wrapper does
        /// not combine their results.
        /// </summary>
        unsafe public int TestConvertFixedPointIntPart(double val)
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkFastNumericConversionC.vtkFastNumericConversion_TestConvertFixedPointIntPart(pReturn, val);
        } //TestConvertFixedPointIntPart()
        unsafe public int TestConvertFixedPointFracPart(double val)
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkFastNumericConversionC.vtkFastNumericConversion_TestConvertFixedPointFracPart(pReturn, val);
        } //TestConvertFixedPointFracPart()
        /// <summary>
        /// Setup number of reserved bits for the remaining part
        /// </summary>
        unsafe public void SetReservedFracBits(int bits)
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // bits is forwarded unchanged with no range check here, and no copy is kept in C#.
            global::vtkFastNumericConversionC.vtkFastNumericConversion_SetReservedFracBits(pReturn, bits);
        } //SetReservedFracBits()
        unsafe public void PerformanceTests()
        {
            global::vtkFastNumericConversion* pReturn = global::vtkFastNumericConversionC.vtkFastNumericConversion_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Takes no arguments and returns nothing, so anything it measures stays on the native
            // side.
            global::vtkFastNumericConversionC.vtkFastNumericConversion_PerformanceTests(pReturn);
        } //PerformanceTests()
        #endregion
        #region Constructors & Destructors
        unsafe public vtkFastNumericConversion() 
            :base(false)
        {
            bool ownsCppPointer = false;
            try
            {
                // The flag is set only after the factory call and SetNativePointer both return; a
                // failure in either leaves it false, so finally disposes the partly built wrapper.
                global::System.IntPtr vtkObjectPointer = (global::System.IntPtr)global::vtkFastNumericConversionC.vtkFastNumericConversion_New();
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
        public vtkFastNumericConversion(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast construct through here
        /// with bConst false.
        /// </summary>
        public vtkFastNumericConversion(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }
        #endregion
    }
}
