/*
 * Wraps a native lookup table object for managed callers and adds only class-name lookup, instance
 * creation and downcasting to what vtkLookupTable offers. Each instance method downcasts the
 * stored native pointer again and throws an ApplicationException when that fails. Construction
 * either allocates a new native table or adopts a given pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkLookupTableWithEnabling : vtkLookupTable
    {
        #region Methods

        public unsafe string GetClassName() {
          Module1.vtkLookupTableWithEnabling * tempthis = Module1.vtkLookupTableWithEnabling_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          sbyte *__ret =  Module1.vtkObjectBase_GetClassName(((Module1.vtkObjectBase *)tempthis));
          IntPtr __result0 = new IntPtr(__ret);
          // A zero name pointer gives null here instead of a string.
          string ____result0 = Marshal.PtrToStringAnsi(__result0);
          return ____result0;
        }

        public unsafe new vtkLookupTableWithEnabling NewInstance() {
          Module1.vtkLookupTableWithEnabling * tempthis = Module1.vtkLookupTableWithEnabling_SafeDownCast_(((Module1.vtkObjectBase *)m_instance.ToPointer()));
          if ((IntPtr)tempthis == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkLookupTableWithEnabling * __ret =  Module1.vtkLookupTableWithEnabling_NewInstance_11(tempthis);
          IntPtr __result0 = new IntPtr(__ret);
          // Wrapped with false as the second argument. Being declared new, this method is reached
          // only through a vtkLookupTableWithEnabling reference, not a vtkLookupTable one.
          vtkLookupTableWithEnabling ____result0 = new vtkLookupTableWithEnabling(__result0, false);
          return ____result0;
        }

        public static unsafe new vtkLookupTableWithEnabling SafeDownCast(vtkObject o) {
          // A null o throws NullReferenceException here. Only the vtkObject step is checked, and
          // the narrower downcast below is wrapped as returned.
          Module1.vtkObject * tempo = Module1.vtkObject_SafeDownCast(((Module1.vtkObjectBase *)o.GetNativePointer().ToPointer()));
          if ((IntPtr)tempo == IntPtr.Zero) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          Module1.vtkLookupTableWithEnabling *__ret =  Module1.vtkLookupTableWithEnabling_SafeDownCast_(((Module1.vtkObjectBase *)tempo));
          IntPtr __result0 = new IntPtr(__ret);
          vtkLookupTableWithEnabling ____result0 = new vtkLookupTableWithEnabling(__result0, false);
          return ____result0;
        }

        #endregion

        #region Constructors

        public unsafe vtkLookupTableWithEnabling() : base(false) {
          bool ownsMemory = false;
          try {
            IntPtr native = new IntPtr((void*)Module1.vtkLookupTableWithEnabling_NewVtkLookupTableWithEnabling());
            SetNativePointer(native);
            ownsMemory = true;
          } finally {
            // Runs only if allocation or SetNativePointer threw before ownsMemory was set, so the
            // partly built object is disposed before the exception leaves the constructor.
            if (!ownsMemory) {
              base.Dispose(true);
            }
          }
        }
           


        public vtkLookupTableWithEnabling([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { 
        }

        public vtkLookupTableWithEnabling(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { 
        }

        #endregion

        #region Non-Overridable Methods

        private void RawVirtual() { }
        
        #endregion

        #region Overridden Methods

        /// <summary>
        /// Both branches hand A_0 on to the base Dispose unchanged.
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
