/*
 * Wraps a native vtkFunctionSet and offers only GetClassName, NewInstance, the constructors and
 * the dispose path; there is no SafeDownCast. Both instance methods resolve m_instance through
 * Module1.akf and throw ApplicationException on null before the native call. Cleanup is left
 * entirely to vtkObject.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkFunctionSet : vtkObject
    {
        public unsafe string GetClassName()
        {
            global::System.IntPtr __intPtr;
            // The null check means Module1.wg never receives a null pointer from this method.
            global::vtkFunctionSet* value = (global::vtkFunctionSet*) Module1.akf ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            sbyte* __ptr = Module1.wg ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ptr );
            // The class name is copied into a managed string, so the result outlives any native
            // buffer.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe vtkFunctionSet NewInstance ()
        {
            global::System.IntPtr __intPtr;
            global::vtkFunctionSet* value = (global::vtkFunctionSet*) Module1.akf ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkFunctionSet* __ret = Module1.akg ( (global::vtkFunctionSet*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            // A new wrapper with bConst false is built for the pointer returned by Module1.akg.
            return new global::vtk.vtkFunctionSet ( __intPtr, false );
        }

        public unsafe vtkFunctionSet () : base ( false )
        {
            bool __allocationSucceeded = false;

            try
            {
                // The pointer from Module1.we becomes this wrapper's native object. If that call
                // or SetNativePointer throws, the finally below disposes the base.
                global::System.IntPtr __ptr = new global::System.IntPtr ( (void*) Module1.we ( ) );
                this.SetNativePointer ( __ptr );
                __allocationSucceeded = true;
            }
            finally
            {
                if (! __allocationSucceeded)
                {
                    base.Dispose ( true );
                }
            }
        }

        public vtkFunctionSet([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {}

        public vtkFunctionSet(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {}

        private void DisposeManaged()
        {}

        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // With disposing true, the finally makes base.Dispose(true) the only cleanup call;
            // otherwise only base.Dispose(false) runs.
            if (disposing)
            {
                try
                {
                    return;
                }
                finally
                {
                    base.Dispose(true);
                }
            }

            base.Dispose(false);
        }
    }
}
