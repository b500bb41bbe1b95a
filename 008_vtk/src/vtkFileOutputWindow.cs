/*
 * Wraps a native vtkFileOutputWindow object reached through the inherited m_instance pointer. Each
 * instance method first passes that pointer through Module1.aiy. If the result is null it throws
 * ApplicationException; otherwise it forwards the typed pointer to one Module1 call. Constructors
 * allocate a new native object, adopt an existing pointer or defer to the base, and Dispose leaves
 * all cleanup to vtkOutputWindow.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkFileOutputWindow : vtkOutputWindow
    {
        public unsafe string GetClassName()
        {
            global::System.IntPtr __intPtr;
            // The pointer is resolved again on every call and never cached. A wrapper whose
            // m_instance does not resolve therefore fails here, before any native call is made.
            global::vtkFileOutputWindow* value = (global::vtkFileOutputWindow*) Module1.aiy ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            sbyte* __ptr = Module1.wg ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ptr );
            // PtrToStringAnsi copies the native characters into a new managed string, so the
            // result does not depend on the native buffer after this returns.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe vtkFileOutputWindow NewInstance ()
        {
            global::System.IntPtr __intPtr;
            global::vtkFileOutputWindow* value = (global::vtkFileOutputWindow*) Module1.aiy ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkFileOutputWindow* __ret = Module1.aiz ( (global::vtkFileOutputWindow*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            // Each call builds a new managed wrapper around the returned pointer and passes false
            // as bConst, as SafeDownCast does.
            return new global::vtk.vtkFileOutputWindow ( __intPtr, false );
        }
        
        public static unsafe vtkFileOutputWindow SafeDownCast (vtkObject o)
        {
            global::System.IntPtr __intPtr;
            // o must not be null, because GetNativePointer is called on it before any check.
            global::vtkObject* value = (global::vtkObject*) Module1.xc ( (global::vtkObjectBase*) o.GetNativePointer ( ).ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkFileOutputWindow* __ret = Module1.aiy ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            return new global::vtk.vtkFileOutputWindow ( __intPtr, false );
        }

        /// <summary>
        /// The base is built with false, so it allocates nothing. The native object comes from
        /// Module1.aja below.
        /// </summary>
        public unsafe vtkFileOutputWindow () : base ( false )
        {
            bool __allocationSucceeded = false;

            try
            {
                global::System.IntPtr __ptr = new global::System.IntPtr ( (void*) Module1.aja ( ) );
                this.SetNativePointer ( __ptr );
                __allocationSucceeded = true;
            }
            finally
            {
                // If Module1.aja or SetNativePointer throws, the flag stays false.
                // base.Dispose(true) then releases what the base holds, and the exception
                // continues to the caller.
                if (! __allocationSucceeded)
                {
                    base.Dispose ( true );
                }
            }
        }

        public vtkFileOutputWindow([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {}

        public vtkFileOutputWindow(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {}

        private void DisposeManaged()
        {}

        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                // The return inside try still runs the finally. So disposing reaches
                // base.Dispose(true) once and skips base.Dispose(false), while the finalizer path
                // (disposing false) reaches only base.Dispose(false).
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
