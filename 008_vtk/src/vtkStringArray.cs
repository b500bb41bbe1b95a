/*
 * Wraps a native VTK string array for .NET and marshals strings in both directions. Each method
 * narrows m_instance to the string-array type and throws ApplicationException when that gives
 * zero. Methods taking a string first copy it into an unmanaged null-terminated ANSI buffer, pass
 * it as an sbyte pointer and free it with FreeHGlobal once the native call returns. Strings coming
 * back are read through the native string's c_str and copied into managed strings. Counts, ids and
 * lookup results are plain ints passed through unchanged, and all element storage stays in the
 * native object.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    ///  Array of string values.
    ///          
    ///          vtkStringArray is an array of values of type vtkStdString
    /// </summary>
    /// <remarks>
    ///  Array of string values.
    ///          
    ///          vtkStringArray is an array of values of type vtkStdString
    ///          .
    ///          
    ///  -see-
    ///          
    ///          vtkStdString
    ///  
    ///          vtkDataArray
    ///  
    ///          vtkAbstractArray
    /// </remarks>
    public class vtkStringArray : vtkAbstractArray
    {
        #region Methods
        /// <summary>
        /// Get the name of this class.
        /// This replaces the Instance->GetClassName() of older wrappings
        /// </summary>
        unsafe public string GetClassName()
        {
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr vStr = (global::System.IntPtr)global::vtkObjectC.vtkObject_GetClassName(pReturn);
            // PtrToStringAnsi copies the name into a managed string; a zero pointer yields null.
            return Marshal.PtrToStringAnsi(vStr);
        } //GetClassName()
        /// <summary>
        /// Replacement for up-casting with a C++ object of type
        /// this class.
        /// </summary>
        unsafe public new vtkStringArray NewInstance()
        {
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from the native NewInstance entry point is wrapped through the IntPtr
            // constructor with bConst false.
            global::vtkStringArray * tReturn = global::vtkStringArrayC.vtkStringArray_NewInstance_10(pReturn);
            global::System.IntPtr pTempReturn = (global::System.IntPtr)tReturn;
            return new vtkStringArray(pTempReturn, false);
        } //NewInstance()
        /// <summary>
        /// Dynamically cast a vtkObject to type vtkStringArray.
        /// Return null points if the cast fails.
        /// 
        /// </summary>
        unsafe public new static vtkStringArray SafeDownCast(vtkObject o)
        {
            // A zero result from this generic cast still throws ApplicationException, so the
            // method returns null only when o is a native VTK object of some other type. A null o
            // throws NullReferenceException at GetNativePointer.
            global::vtkObject* oo = (global::vtkObject*)global::vtkObjectBaseC.vtkObjectBase_VTKDownCast(o.GetNativePointer());
            if (IntPtr.Zero == (IntPtr)oo)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkStringArray * temp;
            // The second cast narrows the vtkObject to vtkStringArray; null is returned when it
            // fails, otherwise its result is wrapped.
            temp = global::vtkStringArrayC.vtkStringArray_SafeDownCast(oo);
            global::System.IntPtr pTemp = (global::System.IntPtr)temp;
            if (IntPtr.Zero == pTemp)
            {
                return null;
            }
            return new vtkStringArray(pTemp, false);
        } //SafeDownCast()
        unsafe public string GetValue(int id)
        {
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // GetValue takes two native steps. The array hands back a pointer to its
            // std::basic_string element, then c_str gives that element's characters, which
            // PtrToStringAnsi copies, so the managed result stays valid even if the element later
            // changes.
            global::std.basic_string* tReturn = global::vtkStringArrayC.vtkStringArray_GetValue(pReturn, id);
            global::System.IntPtr vStr = (global::System.IntPtr)global::std.basic_stringC.std_basic_string_char_std_char_traits5_char_std_allocatorz5_char_z4_c_str(tReturn);
            return Marshal.PtrToStringAnsi(vStr);
        } //GetValue()
        unsafe public void SetValue(int id, string value)
        {
            // StringToHGlobalAnsi allocates an unmanaged null-terminated copy in the system ANSI
            // code page, so characters that code page cannot represent may be replaced before
            // native code sees them.
            IntPtr ValuePtr = Marshal.StringToHGlobalAnsi(value);
            global::System.SByte* ValueSByte_pointer = (global::System.SByte*)ValuePtr.ToPointer();
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The buffer is freed right after this call, so native code has to copy the text
            // during the call and cannot keep the pointer.
            global::vtkStringArrayC.vtkStringArray_SetValue_01(pReturn, id, ValueSByte_pointer);
            // Casting the sbyte pointer back gives the same address StringToHGlobalAnsi returned,
            // which is the address FreeHGlobal requires.
            IntPtr ValuePtr_delete = (IntPtr)ValueSByte_pointer;
            Marshal.FreeHGlobal(ValuePtr_delete);
        } //SetValue()
        unsafe public void SetNumberOfValues(int number)
        {
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // number is forwarded unchanged; no range check is made here.
            global::vtkStringArrayC.vtkStringArray_SetNumberOfValues(pReturn, number);
        } //SetNumberOfValues()
        unsafe public int GetNumberOfValues()
        {
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkStringArrayC.vtkStringArray_GetNumberOfValues(pReturn);
        } //GetNumberOfValues()
        unsafe public int GetNumberOfElementComponents()
        {
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkStringArrayC.vtkStringArray_GetNumberOfElementComponents(pReturn);
        } //GetNumberOfElementComponents()
        /// <summary>
        /// Uses the same buffer lifetime as SetValue (allocate, call, free); only the native entry
        /// point differs, and id goes through unchanged.
        /// </summary>
        unsafe public void InsertValue(int id, string val)
        {
            IntPtr valPtr = Marshal.StringToHGlobalAnsi(val);
            global::System.SByte* valSByte_pointer = (global::System.SByte*)valPtr.ToPointer();
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkStringArrayC.vtkStringArray_InsertValue(pReturn, id, valSByte_pointer);
            IntPtr valPtr_delete = (IntPtr)valSByte_pointer;
            Marshal.FreeHGlobal(valPtr_delete);
        } //InsertValue()
        unsafe public int InsertNextValue(string f)
        {
            IntPtr fPtr = Marshal.StringToHGlobalAnsi(f);
            global::System.SByte* fSByte_pointer = (global::System.SByte*)fPtr.ToPointer();
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int temp;
            // The native result is kept in temp so the buffer can be freed before the method
            // returns it.
            temp = global::vtkStringArrayC.vtkStringArray_InsertNextValue(pReturn, fSByte_pointer);
            IntPtr fPtr_delete = (IntPtr)fSByte_pointer;
            Marshal.FreeHGlobal(fPtr_delete);
            return temp;
        } //InsertNextValue()
        unsafe public void LookupValue(string value, vtkIdList ids)
        {
            IntPtr valuePtr = Marshal.StringToHGlobalAnsi(value);
            global::System.SByte* valueSByte_pointer = (global::System.SByte*)valuePtr.ToPointer();
            // ids is narrowed through the generic cast before this array is, and a pointer that is
            // not a native VTK object throws ApplicationException; a null ids throws
            // NullReferenceException here.
            IntPtr ids_native = ids.GetNativePointer();
            global::vtkIdList* ids_Ptr = (global::vtkIdList*)global::vtkObjectBaseC.vtkObjectBase_VTKDownCast(ids_native);
            if (IntPtr.Zero == (IntPtr)ids_Ptr)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The string buffer and the typed id-list pointer go to native code together. This
            // wrapper writes nothing into ids, so whatever it holds afterwards comes from the
            // native call.
            global::vtkStringArrayC.vtkStringArray_LookupValue_01(pReturn, valueSByte_pointer, ids_Ptr);
            IntPtr valuePtr_delete = (IntPtr)valueSByte_pointer;
            Marshal.FreeHGlobal(valuePtr_delete);
        } //LookupValue()
        /// <summary>
        /// This overload calls a separate native entry point and returns one int instead of filling
        /// a list; its buffer is freed before returning, as in InsertNextValue.
        /// </summary>
        unsafe public int LookupValue(string value)
        {
            IntPtr valuePtr = Marshal.StringToHGlobalAnsi(value);
            global::System.SByte* valueSByte_pointer = (global::System.SByte*)valuePtr.ToPointer();
            global::vtkStringArray* pReturn = global::vtkStringArrayC.vtkStringArray_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int temp;
            temp = global::vtkStringArrayC.vtkStringArray_LookupValue_11(pReturn, valueSByte_pointer);
            IntPtr valuePtr_delete = (IntPtr)valueSByte_pointer;
            Marshal.FreeHGlobal(valuePtr_delete);
            return temp;
        } //LookupValue()
        #endregion
        #region Constructors & Destructors
        unsafe public vtkStringArray() 
            :base(false)
        {
            bool ownsCppPointer = false;
            try
            {
                // The native factory result is installed with SetNativePointer, and the flag is
                // set only after that returns, so a throw from either step leaves it false and
                // sends cleanup through base.Dispose(true).
                global::System.IntPtr vtkObjectPointer = (global::System.IntPtr)global::vtkStringArrayC.vtkStringArray_New();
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
        public vtkStringArray(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer without creating one; NewInstance and SafeDownCast use
        /// it with bConst false.
        /// </summary>
        public vtkStringArray(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }
        #endregion
    }
}
