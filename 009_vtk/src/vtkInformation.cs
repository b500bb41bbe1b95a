namespace vtk
{
using System;

using System.Runtime.InteropServices;



    public partial class vtkInformation : vtkObject
    {
        /// <summary>
        /// <para>
        /// Return the name of this class.
        /// </para>
        /// </summary>
        public  string GetClassName()
        {
            IntPtr ____result;
            // The native call returns a raw address that is wrapped in an IntPtr before
            // marshalling, because Marshal works only on IntPtr.
            var ____ptrResult = vtkInformation_GetClassName_02(m_instance);
            ____result = new IntPtr(____ptrResult);
            // PtrToStringAnsi copies the native ANSI text into a new managed string, so the result
            // stays valid after the native buffer changes; a zero pointer gives null.
            return Marshal.PtrToStringAnsi(____result);
            
        }

        public  vtkInformation NewInstance()
        {
            IntPtr ____result;
            // The native side creates an object of the same dynamic type as this instance; only
            // its address comes back here.
            var ____ptrResult = vtkInformation_NewInstance_03(m_instance);
            ____result = new IntPtr(____ptrResult);
            // The wrapper is built with bConst false, the same flag every wrapping constructor in
            // this class passes for returned pointers.
            return new vtkInformation(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// Downcast a vtkObjectBase to a vtkInformation.  If the object is
            /// not of the correct type, 0 will be returned.  Type checking is
            /// performed using IsA.
            /// </para>
            /// </summary>
        public static vtkInformation SafeDownCast( vtkObject o)
        {
            IntPtr ____result;
            // The argument is reduced to its native pointer first, so the type check runs on the
            // native object and not on the managed wrapper type.
            var ____ptrResult = vtkInformation_SafeDownCast_10(o.GetNativePointer());
            ____result = new IntPtr(____ptrResult);
            // A wrapper is always constructed, even when the native cast yields a zero pointer, so
            // callers get an object either way and must check its native pointer themselves.
            return new vtkInformation(____result, false);
            
        }

        /// <summary>
        /// <para>
        /// Clear all values stored in the information.
        /// </para>
        /// </summary>
        public  void Clear()
        {
            // Removes every entry at once; keys held by other information objects are untouched.
            vtkInformation_Clear_11(m_instance);
            
        }

        /// <summary>
        /// <para>
        /// Copy values from another instance.  If deep is on the input
        /// arguments will be copied by reference instead of shallow copy.
        /// </para>
        /// </summary>
        public  void Copy(vtkInformation from, int deep)
        {
            // The source is passed by native pointer; a null source throws NullReferenceException
            // here, before any native call.
            IntPtr native_from = from.GetNativePointer();
            // deep is passed through as an int flag, so any non-zero value counts as on for the
            // native side.
            vtkInformation_Copy_12(m_instance, native_from, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationUnsignedLongKey key, int deep)
        {
            // Each CopyEntry overload resolves both objects to native pointers before the call, so
            // a null source or key throws NullReferenceException before anything is copied.
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // Only the entry for this one key is copied; other entries in this object stay as they
            // were.
            vtkInformation_CopyEntry_13(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationStringKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // Same pattern as the other overloads; only the key type and the native entry point
            // differ.
            vtkInformation_CopyEntry_14(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationRequestKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // A request key entry carries no value, so copying it transfers only its presence.
            vtkInformation_CopyEntry_15(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationIntegerVectorKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // The whole integer vector stored under the key is copied as one entry.
            vtkInformation_CopyEntry_16(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationIntegerKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_CopyEntry_17(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationInformationVectorKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // The stored information vector is copied as one entry under this key.
            vtkInformation_CopyEntry_18(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationInformationKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // The nested information object is copied as one entry under this key.
            vtkInformation_CopyEntry_19(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationExecutivePortKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // The executive and port pair are copied together as one entry.
            vtkInformation_CopyEntry_20(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationDoubleVectorKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // The whole double vector stored under the key is copied as one entry.
            vtkInformation_CopyEntry_21(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationDataObjectKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // The data object reference is copied as one entry under this key.
            vtkInformation_CopyEntry_22(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.
        /// </para>
        /// </summary>
        public  void CopyEntry(vtkInformation from, vtkInformationKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // This overload takes the base key type, so the native side dispatches on the key's
            // dynamic type.
            vtkInformation_CopyEntry_23(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Copy a single key's entry from another information instance.  If deep
        /// is on the input arguments will be copied by reference instead of
        /// shallow copy.  All key value vectors will be copied.
        /// </para>
        /// </summary>
        public  void CopyEntries(vtkInformation from, vtkInformationKeyVectorKey key, int deep)
        {
            IntPtr native_from = from.GetNativePointer();
            IntPtr native_key = key.GetNativePointer();
            // Every key listed in the key vector is copied, along with the key vector entry
            // itself.
            vtkInformation_CopyEntries_24(m_instance, native_from, native_key, deep);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationExecutivePortKey key, vtkExecutive arg1,  int arg2)
        {
            IntPtr native_key = key.GetNativePointer();
            // A null executive throws NullReferenceException here, before the native call.
            IntPtr native_arg1 = arg1.GetNativePointer();
            // The executive and port are stored together; GetExecutive and GetPort read them back
            // separately.
            vtkInformation_Set_25(m_instance, native_key, native_arg1, arg2);
            
        }

        /// <summary>
            /// <para>
            /// Store a few entry.
            /// </para>
            /// </summary>
        public  void Set(vtkInformationDataObjectKey key, vtkDataObject arg1)
        {
            IntPtr native_key = key.GetNativePointer();
            // A null data object throws here, because its native pointer is read before the call.
            IntPtr native_arg1 = arg1.GetNativePointer();
            vtkInformation_Set_26(m_instance, native_key, native_arg1);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationObjectBaseKey key, vtkObjectBase arg1)
        {
            IntPtr native_key = key.GetNativePointer();
            // Any vtkObjectBase is accepted, so Get for this key returns only the base wrapper
            // type.
            IntPtr native_arg1 = arg1.GetNativePointer();
            vtkInformation_Set_27(m_instance, native_key, native_arg1);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationInformationVectorKey key, vtkInformationVector arg1)
        {
            IntPtr native_key = key.GetNativePointer();
            // The vector is passed by native pointer, so later changes to it are seen through this
            // entry.
            IntPtr native_arg1 = arg1.GetNativePointer();
            vtkInformation_Set_28(m_instance, native_key, native_arg1);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationInformationKey key, vtkInformation arg1)
        {
            IntPtr native_key = key.GetNativePointer();
            // The nested information object is passed by native pointer, not by a managed copy.
            IntPtr native_arg1 = arg1.GetNativePointer();
            vtkInformation_Set_29(m_instance, native_key, native_arg1);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationStringKey key,  string arg1)
        {
            IntPtr native_key = key.GetNativePointer();
            // The string is copied into unmanaged ANSI memory; characters outside the ANSI code
            // page do not survive the conversion.
            IntPtr native_arg1 = Marshal.StringToHGlobalAnsi(arg1);
            vtkInformation_Set_30(m_instance, native_key, native_arg1);
            // The buffer is freed right after the call, so the native side must copy the text
            // during Set; a pointer kept past this line would dangle.
            Marshal.FreeHGlobal(native_arg1);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationDoubleVectorKey key,  double value1,  double value2,  double value3,  double value4,  double value5,  double value6)
        {
            IntPtr native_key = key.GetNativePointer();
            // Exactly six values are written, for example extents or bounds such as (0, 10, 0, 10,
            // 0, 0).
            vtkInformation_Set_31(m_instance, native_key, value1, value2, value3, value4, value5, value6);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationDoubleVectorKey key,  double value1,  double value2,  double value3)
        {
            IntPtr native_key = key.GetNativePointer();
            // Three values are written, for example a spacing or origin such as (1.0, 1.0, 2.5).
            vtkInformation_Set_32(m_instance, native_key, value1, value2, value3);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationUnsignedLongKey key,  uint value)
        {
            // The managed value is a 32-bit uint, so only values in 0 through 4294967295 fit.
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Set_33(m_instance, native_key, value);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationIntegerVectorKey key,  int value1,  int value2,  int value3,  int value4,  int value5,  int value6)
        {
            IntPtr native_key = key.GetNativePointer();
            // Exactly six integers are written, for example a whole extent such as (0, 99, 0, 99,
            // 0, 0).
            vtkInformation_Set_34(m_instance, native_key, value1, value2, value3, value4, value5, value6);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationIntegerVectorKey key,  int value1,  int value2,  int value3)
        {
            IntPtr native_key = key.GetNativePointer();
            // Three integers are written, for example dimensions such as (64, 64, 1).
            vtkInformation_Set_35(m_instance, native_key, value1, value2, value3);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationDoubleKey key,  double value)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Set_36(m_instance, native_key, value);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationIdTypeKey key,  int value)
        {
            IntPtr native_key = key.GetNativePointer();
            // The id value crosses as a 32-bit int, so ids above 2147483647 cannot be set through
            // this overload.
            vtkInformation_Set_37(m_instance, native_key, value);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationIntegerKey key,  int value)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Set_38(m_instance, native_key, value);
            
        }

        /// <summary>
        /// <para>
        /// Store a few entry.
        /// </para>
        /// </summary>
        public  void Set(vtkInformationRequestKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // A request key carries no value; setting it only marks the key as present.
            vtkInformation_Set_39(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationExecutivePortVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // Drops the whole connection vector, not just one connection.
            vtkInformation_Remove_40(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given pipeline connection entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationExecutivePortVectorKey key, vtkExecutive executive,  int port)
        {
            IntPtr native_key = key.GetNativePointer();
            IntPtr native_executive = executive.GetNativePointer();
            // Removes only the connection that matches both executive and port; other connections
            // under the key remain.
            vtkInformation_Remove_41(m_instance, native_key, native_executive, port);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationExecutivePortKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_42(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationDataObjectKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_43(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationObjectBaseKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_44(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationInformationVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_45(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationInformationKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_46(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationStringKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_47(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationKeyVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_48(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationKeyVectorKey key, vtkInformationKey value)
        {
            IntPtr native_key = key.GetNativePointer();
            IntPtr native_value = value.GetNativePointer();
            // Removes only the given key from the key vector, not the whole vector entry.
            vtkInformation_Remove_49(m_instance, native_key, native_value);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationDoubleVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_50(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationUnsignedLongKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_51(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationIntegerPointerKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_52(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationIntegerVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_53(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationDoubleKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_54(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationIdTypeKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_55(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationIntegerKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_56(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Remove the given key entirely.
        /// </para>
        /// </summary>
        public  void Remove(vtkInformationRequestKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Remove_57(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Check whether a (key, value) is present in the information object.
        /// </para>
        /// </summary>
        public  int Has(vtkInformationExecutivePortVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // The result is an int flag rather than bool: zero means absent, any non-zero value
            // means present.
            return vtkInformation_Has_58(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationExecutivePortKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_59(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationDataObjectKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_60(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationObjectBaseKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_61(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationInformationVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_62(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationInformationKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_63(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationStringKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_64(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationKeyVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_65(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationDoubleVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_66(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationUnsignedLongKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_67(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationIntegerPointerKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_68(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationIntegerVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_69(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationDoubleKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_70(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationIdTypeKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_71(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationIntegerKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_72(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Check whether a (key, value) is present in the information object.
            /// </para>
            /// </summary>
        public  int Has(vtkInformationRequestKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Has_73(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Get the value of a (key, value) pair in information object.
        /// </para>
        /// </summary>
        public  vtkDataObject Get(vtkInformationDataObjectKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // The raw address is wrapped before conversion; when the key is absent the wrapper
            // holds a zero pointer instead of being null.
            var ____ptrResult = vtkInformation_Get_74(m_instance, native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkDataObject(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  vtkObjectBase Get(vtkInformationObjectBaseKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_Get_75(m_instance, native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            // The returned wrapper has the static type vtkObjectBase whatever the stored object's
            // native type is.
            return new vtkObjectBase(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  vtkInformationVector Get(vtkInformationInformationVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_Get_76(m_instance, native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationVector(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  vtkInformation Get(vtkInformationInformationKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_Get_77(m_instance, native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformation(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  string Get(vtkInformationStringKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_Get_78(m_instance, native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            // Returns a managed copy of the stored text; null when no string is stored.
            return Marshal.PtrToStringAnsi(____result);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  uint Get(vtkInformationUnsignedLongKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // The value is returned by value, so Has should be checked first to tell a stored zero
            // from a missing entry.
            return vtkInformation_Get_79(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  double Get(vtkInformationDoubleKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Get_80(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  int Get(vtkInformationIdTypeKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // The id comes back as a 32-bit int, so larger stored ids do not fit.
            return vtkInformation_Get_81(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Get the value of a (key, value) pair in information object.
            /// </para>
            /// </summary>
        public  int Get(vtkInformationIntegerKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // As with the other scalar getters, a missing key cannot be told apart from a stored
            // value here; check Has first.
            return vtkInformation_Get_82(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Append a pipeline connection to a pipeline connection vector.
        /// </para>
        /// </summary>
        public  void Append(vtkInformationExecutivePortVectorKey key, vtkExecutive executive,  int port)
        {
            IntPtr native_key = key.GetNativePointer();
            IntPtr native_executive = executive.GetNativePointer();
            // Each call adds one connection at the end, so appending the same executive and port
            // twice stores it twice.
            vtkInformation_Append_83(m_instance, native_key, native_executive, port);
            
        }

        /// <summary>
        /// <para>
        /// Add a map entry with a vector key.
        /// </para>
        /// </summary>
        public  void Append(vtkInformationKeyVectorKey key, vtkInformationKey value)
        {
            IntPtr native_key = key.GetNativePointer();
            IntPtr native_value = value.GetNativePointer();
            // Adds the key even when it is already in the vector; AppendUnique skips duplicates.
            vtkInformation_Append_84(m_instance, native_key, native_value);
            
        }

        /// <summary>
        /// <para>
        /// Append a few entry.
        /// </para>
        /// </summary>
        public  void Append(vtkInformationDoubleVectorKey key,  double value)
        {
            IntPtr native_key = key.GetNativePointer();
            // Appends one value at the end, so the length grows by one, for example from 3 to 4.
            vtkInformation_Append_85(m_instance, native_key, value);
            
        }

        /// <summary>
            /// <para>
            /// Append a few entry.
            /// </para>
            /// </summary>
        public  void Append(vtkInformationIntegerVectorKey key,  int value)
        {
            IntPtr native_key = key.GetNativePointer();
            vtkInformation_Append_86(m_instance, native_key, value);
            
        }

        /// <summary>
        /// <para>
        /// Get the number of pipeline connections stored with a vector key.
        /// </para>
        /// </summary>
        public  int Length(vtkInformationExecutivePortVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // The count is an element count, for example 2 after two Append calls on an empty
            // entry.
            return vtkInformation_Length_87(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Get the number of pipeline connections stored with a vector key.
            /// </para>
            /// </summary>
        public  int Length(vtkInformationKeyVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Length_88(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Get the number of pipeline connections stored with a vector key.
            /// </para>
            /// </summary>
        public  int Length(vtkInformationDoubleVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // Counts the doubles stored under the key, for example 6 after a six-value Set.
            return vtkInformation_Length_89(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Get the number of pipeline connections stored with a vector key.
            /// </para>
            /// </summary>
        public  int Length(vtkInformationIntegerPointerKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Length_90(m_instance, native_key);
            
        }

        /// <summary>
            /// <para>
            /// Get the number of pipeline connections stored with a vector key.
            /// </para>
            /// </summary>
        public  int Length(vtkInformationIntegerVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            return vtkInformation_Length_91(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// Add a map entry with a vector key.
        /// </para>
        /// </summary>
        public  void AppendUnique(vtkInformationKeyVectorKey key, vtkInformationKey value)
        {
            IntPtr native_key = key.GetNativePointer();
            IntPtr native_value = value.GetNativePointer();
            // The key is added only when it is not already in the vector, so repeated calls leave
            // one copy.
            vtkInformation_AppendUnique_92(m_instance, native_key, native_value);
            
        }

        /// <summary>
        /// <para>
        /// Get the executive producing data on an pipeline connection.  Only
        /// meaningful if GetHas(key) is non-zero.
        /// </para>
        /// </summary>
        public  vtkExecutive GetExecutive(vtkInformationExecutivePortKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // Read this only after Has on the same key is non-zero; otherwise the wrapper holds a
            // zero pointer.
            var ____ptrResult = vtkInformation_GetExecutive_93(m_instance, native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkExecutive(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// Get the port index of the pipeline connection.  Only meaningful
            /// if GetHas(key) is non-zero.
            /// </para>
            /// </summary>
        public  int GetPort(vtkInformationExecutivePortKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // Returns the port stored beside the executive by Set; it is meaningful only when Has
            // is non-zero.
            return vtkInformation_GetPort_94(m_instance, native_key);
            
        }

        /// <summary>
        /// <para>
        /// if this key stored in the container exists, return it.
        /// otherwise return 0.
        /// </para>
        /// </summary>
        public static vtkInformationKey GetKey(vtkInformationUnsignedLongKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            // This is static and uses no instance, so it resolves the key itself, not an entry of
            // any particular information object.
            var ____ptrResult = vtkInformation_GetKey_95(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            // The result is always typed as the base key class, whatever overload was called.
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_96(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationStringKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_97(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationRequestKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_98(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationIntegerVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_99(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationIntegerKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_100(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationInformationVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_101(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationInformationKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_102(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationExecutivePortKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_103(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationDoubleVectorKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_104(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationDoubleKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_105(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
            /// <para>
            /// if this key stored in the container exists, return it.
            /// otherwise return 0.
            /// </para>
            /// </summary>
        public static vtkInformationKey GetKey(vtkInformationDataObjectKey key)
        {
            IntPtr native_key = key.GetNativePointer();
            var ____ptrResult = vtkInformation_GetKey_106(native_key);
            IntPtr ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
        /// <para>
        /// Set/Get the request to which this information object applies.
        /// The request stored is that which was passed to
        /// vtkStreamingDemandDrivenPipeline::ProcessRequest.
        /// </para>
        /// </summary>
        public  void SetRequest(vtkInformationRequestKey request)
        {
            IntPtr native_request = request.GetNativePointer();
            // The request key is stored by native pointer, so GetRequest returns the same native
            // key.
            vtkInformation_SetRequest_107(m_instance, native_request);
            
        }

        /// <summary>
        /// <para>
        /// Set/Get the request to which this information object applies.
        /// The request stored is that which was passed to
        /// vtkStreamingDemandDrivenPipeline::ProcessRequest.
        /// </para>
        /// </summary>
        public  vtkInformationRequestKey GetRequest()
        {
            var ____ptrResult = vtkInformation_GetRequest_108(m_instance);
            IntPtr ____result = new IntPtr(____ptrResult);
            // A new wrapper is created on every call, so two results are distinct managed objects
            // over one native key.
            return new vtkInformationRequestKey(____result, false);
            
        }


        public vtkInformation()
            : base(false)
        {
            bool _exceptionThrown = false;
            try {
                // The native object is created first and attached afterwards; SetNativePointer
                // gives this wrapper its native pointer.
                var ____ptrResult = vtkInformation_vtkInformation_0();
                IntPtr ____result = new IntPtr(____ptrResult);
                SetNativePointer(____result);
            }
            catch(System.Exception) {
                _exceptionThrown = true;
                // The exception is rethrown unchanged after it is flagged, so the caller still
                // sees the original error.
                throw;
            }
            finally {
                if(_exceptionThrown) {
                    // On failure the partly built wrapper is disposed in finally, so a half-made
                    // native object is not left attached.
                    Dispose(true);
                }
            }
        }

        
        /// <summary>
        /// Passes the flag to the base so a subclass can attach its own native object later.
        /// </summary>
        public vtkInformation(bool donothing) : base(donothing) {}

        /// <summary>
        /// Wraps an existing native object without creating a new one; bConst is handed to the base
        /// unchanged.
        /// </summary>
        public vtkInformation(IntPtr native, bool bConst) : base(native, bConst) {}

        
        private void ___Finalizevtkinformation()
        {
            
        }

        
        protected override void Dispose(bool disposing)
        {
            // Explicit disposal runs this class's cleanup first, then the base in finally, so the
            // base still runs if the cleanup throws.
            if(disposing)
            {
                try 
                {
                    ___Finalizevtkinformation();
                }
                finally { base.Dispose(true);}
            }
            else
            {
                // The finalizer path skips this class's cleanup and goes straight to the base.
                base.Dispose(false);
            }
        }

    }
}
