/*
 * Wraps a native array of id values, with each value and index crossing the boundary as a C# int.
 * Every method downcasts m_instance to the native id-type-array type and throws
 * ApplicationException on null before calling NativeMethods. GetValue and SetValue work on
 * existing slots, while SetNumberOfValues sets how many slots there are. InsertValue and
 * InsertNextValue are the methods that add entries. None of the wrappers checks indices on the
 * managed side, so range rules come from the native array.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkIdTypeArray : vtkDataArray
    {
        public unsafe string GetClassName()
        {
            // The guard ensures m_instance is a native id-type array before its class name is
            // read.
            var ptr = NativeMethods.vtkIdTypeArray_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkObjectBase_GetClassName(ptr);
            var stringRetVal = new System.IntPtr(ptrRet);

            return Marshal.PtrToStringAnsi(stringRetVal);
        }

        /// <summary>
        /// Wraps the pointer returned by the native NewInstance call in a new array wrapper.
        /// </summary>
        public unsafe vtkIdTypeArray NewInstance()
        {
            var ptr = NativeMethods.vtkIdTypeArray_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkIdTypeArray_NewInstance(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkIdTypeArray(ret, false);
        }

        /// <summary>
        /// Checks o as a native vtkObject and then narrows it to the id-type array. A null o throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe vtkIdTypeArray SafeDownCast(vtkObject o)
        {
            var ptr = NativeMethods.vtkObject_Downcast(o.GetNativePointer().ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkIdTypeArray_Downcast(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkIdTypeArray(ret, false);
        }

        /// <summary>
        /// id is an index into the array and is passed without a managed range check. Callers keep
        /// it below the current number of values.
        /// </summary>
        public unsafe int GetValue(int id)
        {
            var ptr = NativeMethods.vtkIdTypeArray_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkIdTypeArray_GetValue(ptr, id);
        }

        /// <summary>
        /// Writes into an existing slot. The index must already lie within the size set by
        /// SetNumberOfValues or earlier inserts.
        /// </summary>
        public unsafe void SetValue(int id, int value)
        {
            var ptr = NativeMethods.vtkIdTypeArray_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkIdTypeArray_SetValue(ptr, id, value);
        }

        /// <summary>
        /// Sets how many values the array holds. After SetNumberOfValues(3), the indices 0, 1 and 2
        /// are valid for GetValue and SetValue.
        /// </summary>
        public unsafe void SetNumberOfValues(int number)
        {
            var ptr = NativeMethods.vtkIdTypeArray_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkIdTypeArray_SetNumberOfValues(ptr, number);
        }

        /// <summary>
        /// Unlike SetValue, insertion lets the native array grow to reach the given id.
        /// </summary>
        public unsafe void InsertValue(int id, int f)
        {
            var ptr = NativeMethods.vtkIdTypeArray_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkIdTypeArray_InsertValue(ptr, id, f);
        }

        /// <summary>
        /// Appends after the last value and returns the native result as an int. For an array sized
        /// with SetNumberOfValues(3), the new value goes to index 3.
        /// </summary>
        public unsafe int InsertNextValue(int f)
        {
            var ptr = NativeMethods.vtkIdTypeArray_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkIdTypeArray_InsertNextValue(ptr, f);
        }

        /// <summary>
        /// Creates and attaches the native array. If creation or SetNativePointer throws,
        /// disposeGuard stays false and the base is disposed.
        /// </summary>
        public unsafe vtkIdTypeArray() :
            base(false)
        {
            var disposeGuard = false;

            try {
                var ptrRet = NativeMethods.vtkIdTypeArray_New();
                var ret = new System.IntPtr(ptrRet);

                this.SetNativePointer(ret);
                disposeGuard = true;
            }
            finally {
                if (!disposeGuard) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Passes the flag through to the base; no native array is created here.
        /// </summary>
        public vtkIdTypeArray([MarshalAs(UnmanagedType.U1)] bool donothing) :
            base(donothing)
        {
        }

        /// <summary>
        /// Attaches an existing native array pointer. bConst goes to the base unchanged.
        /// </summary>
        public vtkIdTypeArray(
            System.IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst) :
            base(native, bConst)
        {
        }

        /// <summary>
        /// This wrapper owns nothing beyond the base, so both branches only forward the disposing
        /// flag.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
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
                base.Dispose(false);
            }
        }
    }
}
