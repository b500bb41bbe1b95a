/*
 * Exposes a native array of int values to managed code: each method downcasts the stored native
 * pointer to the array's native class, throws an ApplicationException if that fails, then forwards
 * its arguments to one native call and returns the result. Construction either allocates a new
 * native array or adopts a given pointer. Dispose passes both of its cases on to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkLongArray : vtkDataArray
    {
        #region Methods

        public unsafe string GetClassName() {
          // The downcast is repeated on every call, so a wrapper whose native object is not of
          // this class fails here instead of calling native code of the wrong type.
          Module1.vtkLongArray * tempthis = Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          sbyte *__ret =  Module1.vtkObjectBase_GetClassName(((Module1.vtkObjectBase *)tempthis));
          IntPtr __result0 = new IntPtr(__ret);
          // PtrToStringAnsi copies the native name up to its terminating zero byte into a managed
          // string, and gives null for a zero pointer.
          string ____result0 = Marshal.PtrToStringAnsi(__result0);
          return ____result0;
        }

        public unsafe new vtkLongArray NewInstance() {
          Module1.vtkLongArray * tempthis = Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkLongArray * __ret =  Module1.vtkLongArray_NewInstance_5(tempthis);
          // The new native object is wrapped with false as the second argument, as SafeDownCast
          // does. Because the method is declared new, a call through a vtkDataArray reference
          // reaches the base version instead of this one.
          IntPtr __result0 = new IntPtr(__ret);
          vtkLongArray ____result0 = new vtkLongArray(__result0, false);
          return ____result0;
        }

        /// <summary>
        /// Works in two steps: o must first pass as a native vtkObject, else the exception is
        /// thrown. The narrower downcast's result is then wrapped without a zero check. A null o
        /// fails at GetNativePointer with a NullReferenceException.
        /// </summary>
        public static unsafe new vtkLongArray SafeDownCast(vtkObject o) {
          Module1.vtkObject * tempo = Module1.vtkObject_SafeDownCast(((Module1.vtkObjectBase *)o.GetNativePointer().ToPointer()));
          if ((IntPtr)tempo == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkLongArray *__ret =  Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)tempo));
          IntPtr __result0 = new IntPtr(__ret);
          vtkLongArray ____result0 = new vtkLongArray(__result0, false);
          return ____result0;
        }

        public unsafe int GetValue(int id) {
          Module1.vtkLongArray * tempthis = Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
         // id is passed through unchanged, with no range check on the managed side.
         int __ret =  Module1.vtkLongArray_GetValue_1(tempthis, id);
          return __ret;
        }

        public unsafe void SetValue(int id,int value) {
          Module1.vtkLongArray * tempthis = Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkLongArray_SetValue_1(tempthis, id, value);
        }

        /// <summary>
        /// Declared new, like InsertValue and InsertNextValue, so which method runs depends on the
        /// static type of the reference the caller holds.
        /// </summary>
        public new unsafe void SetNumberOfValues(int number) {
          Module1.vtkLongArray * tempthis = Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkLongArray_SetNumberOfValues(tempthis, number);
        }

        public new unsafe void InsertValue(int id,int f) {
          Module1.vtkLongArray * tempthis = Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkLongArray_InsertValue(tempthis, id, f);
        }

        public new unsafe int InsertNextValue(int f) {
          Module1.vtkLongArray * tempthis = Module1.vtkLongArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
         int __ret =  Module1.vtkLongArray_InsertNextValue(tempthis, f);
          return __ret;
        }

        #endregion

        #region Constructors

        public unsafe vtkLongArray() : base(false) {
          bool ownsMemory = false;
          try {
            IntPtr native = new IntPtr((void*)Module1.vtkLongArray_NewVtkLongArray());
            SetNativePointer(native);
            ownsMemory = true;
          } finally {
            // ownsMemory turns true only after SetNativePointer returns. If allocation or storing
            // the pointer throws, this block disposes the partly built object before the exception
            // propagates.
            if (!ownsMemory) {
              base.Dispose(true);
            }
          }
        }
           


        public vtkLongArray([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { 
        }

        public vtkLongArray(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { 
        }

        #endregion

        #region Non-Overridable Methods

        private void RawVirtual() { }
        
        #endregion

        #region Overridden Methods

        /// <summary>
        /// When A_0 is true, the empty try still runs base.Dispose(true) through finally. When it
        /// is false, the call goes straight to base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0) 
        {
          if(A_0)
          {
            try
            {
            }
            finally
            {
              base.Dispose(true);
            }
  
          } else {
            base.Dispose(false);
          }
        }
        #endregion
    }
}
