/*
 * Exposes a native array of byte values to managed code. Every method first downcasts the stored
 * native pointer to the array's native class, throws an ApplicationException on failure, and then
 * forwards to one native call. InsertNextValue takes a byte and returns an int from the native
 * side. Instances come from allocating a native array or from adopting a pointer, as NewInstance
 * and SafeDownCast do. Dispose runs RawVirtual before handing off to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkUnsignedCharArray : vtkDataArray
    {
        #region Methods

        public unsafe string GetClassName() {
          // Repeating the downcast on each call means a wrapper around a native object of another
          // class fails here instead of reaching a mismatched native call.
          Module1.vtkUnsignedCharArray * tempthis = Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          sbyte *__ret =  Module1.vtkObjectBase_GetClassName(((Module1.vtkObjectBase *)tempthis));
          IntPtr __result0 = new IntPtr(__ret);
          string ____result0 = Marshal.PtrToStringAnsi(__result0);
          // A zero pointer from the native side gives null, not an empty string.
          return ____result0;
        }

        public unsafe new vtkUnsignedCharArray NewInstance() {
          Module1.vtkUnsignedCharArray * tempthis = Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkUnsignedCharArray * __ret =  Module1.vtkUnsignedCharArray_NewInstance_5(tempthis);
          IntPtr __result0 = new IntPtr(__ret);
          // Wrapped with false as the second argument, the same as in SafeDownCast. Being declared
          // new, this method is not reached through a vtkDataArray reference.
          vtkUnsignedCharArray ____result0 = new vtkUnsignedCharArray(__result0, false);
          return ____result0;
        }

        public static unsafe new vtkUnsignedCharArray SafeDownCast(vtkObject o) {
          // A null o throws NullReferenceException at GetNativePointer. Only this first step is
          // checked, and the second downcast's result is wrapped without a zero check.
          Module1.vtkObject * tempo = Module1.vtkObject_SafeDownCast(((Module1.vtkObjectBase *)o.GetNativePointer().ToPointer()));
          if ((IntPtr)tempo == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkUnsignedCharArray *__ret =  Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)tempo));
          IntPtr __result0 = new IntPtr(__ret);
          vtkUnsignedCharArray ____result0 = new vtkUnsignedCharArray(__result0, false);
          return ____result0;
        }

        public unsafe byte GetValue(int id) {
          Module1.vtkUnsignedCharArray * tempthis = Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
         // id goes to native code unchanged, with no range check here.
         byte __ret =  Module1.vtkUnsignedCharArray_GetValue_(tempthis, id);
          return __ret;
        }

        public unsafe void SetValue(int id,byte value) {
          Module1.vtkUnsignedCharArray * tempthis = Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkUnsignedCharArray_SetValue_(tempthis, id, value);
        }

        public new unsafe void SetNumberOfValues(int number) {
          Module1.vtkUnsignedCharArray * tempthis = Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          // Declared new, like InsertValue and InsertNextValue, so a caller holding a vtkDataArray
          // reference reaches the base method instead.
          Module1.vtkUnsignedCharArray_SetNumberOfValues_(tempthis, number);
        }

        public new unsafe void InsertValue(int id,byte f) {
          Module1.vtkUnsignedCharArray * tempthis = Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkUnsignedCharArray_InsertValue_(tempthis, id, f);
        }

        public new unsafe int InsertNextValue(byte f) {
          Module1.vtkUnsignedCharArray * tempthis = Module1.vtkUnsignedCharArray_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
         // The int from the native insert is returned unchanged.
         int __ret =  Module1.vtkUnsignedCharArray_InsertNextValue_(tempthis, f);
          return __ret;
        }

        #endregion

        #region Constructors

        public unsafe vtkUnsignedCharArray() : base(false) {
          bool ownsMemory = false;
          try {
            IntPtr native = new IntPtr((void*)Module1.vtkUnsignedCharArray_NewVtkUnsignedCharArray_());
            SetNativePointer(native);
            ownsMemory = true;
          } finally {
            // ownsMemory is set only after SetNativePointer succeeds. A throw from allocation or
            // from storing the pointer lands here, and the partly built object is disposed before
            // the exception propagates.
            if (!ownsMemory) {
              base.Dispose(true);
            }
          }
        }
           


        /// <summary>
        /// Forwards the flag to the base without allocating a native array.
        /// </summary>
        public vtkUnsignedCharArray([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { 
        }

        /// <summary>
        /// Adopts an existing native pointer, forwarding bConst to the base.
        /// </summary>
        public vtkUnsignedCharArray(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { 
        }

        #endregion

        #region Non-Overridable Methods

        private void RawVirtual() { }
        
        #endregion

        #region Overridden Methods

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0) 
        {
          if(A_0)
          {
            try
            {
              // RawVirtual runs inside try, so base.Dispose(true) in finally still runs even if it
              // throws. When A_0 is false, RawVirtual is skipped and only base.Dispose(false)
              // runs.
              RawVirtual();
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
