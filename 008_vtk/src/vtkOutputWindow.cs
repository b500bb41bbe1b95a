/*
 * Wraps a native vtkOutputWindow and is the base class of vtkFileOutputWindow. Instance members
 * resolve m_instance through Module1.bao and throw ApplicationException on null. Static
 * GetInstance wraps the pointer from Module1.bar, and static SetInstance hands a resolved pointer
 * to Module1.bas, with no managed state between them. Dispose runs the empty DisposeManaged before
 * the base cleanup, and vtkFileOutputWindow.Dispose reaches this method through base.Dispose.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkOutputWindow : vtkObject
    {
        public unsafe string GetClassName()
        {
            global::System.IntPtr __intPtr;
            // The null check means Module1.wg never sees a null pointer here.
            global::vtkOutputWindow* value = (global::vtkOutputWindow*) Module1.bao ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            sbyte* __ptr = Module1.wg ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ptr );
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe vtkOutputWindow NewInstance ()
        {
            global::System.IntPtr __intPtr;
            global::vtkOutputWindow* value = (global::vtkOutputWindow*) Module1.bao ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkOutputWindow* __ret = Module1.bap ( (global::vtkOutputWindow*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            // Each call produces a new wrapper with bConst false around the pointer from
            // Module1.bap.
            return new global::vtk.vtkOutputWindow ( __intPtr, false );
        }
        
        public static unsafe vtkOutputWindow SafeDownCast (vtkObject o)
        {
            global::System.IntPtr __intPtr;
            // o must not be null, because its native pointer is read before any check.
            global::vtkObject* value = (global::vtkObject*) Module1.xc ( (global::vtkObjectBase*) o.GetNativePointer ( ).ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkOutputWindow* __ret = Module1.bao ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            return new global::vtk.vtkOutputWindow ( __intPtr, false );
        }
        
        public static unsafe vtkOutputWindow GetInstance ()
        {
            global::System.IntPtr __ret;
            // A new managed wrapper is built on every call, so two calls return distinct wrapper
            // objects even when the native pointer is the same. The pointer from Module1.bar is
            // not checked for null.
            global::vtkOutputWindow* __ret_ = Module1.bar ( );
            __ret = new global::System.IntPtr ( (void*) __ret_ );
            return new global::vtk.vtkOutputWindow ( __ret, false );
        }
        
        public static unsafe void SetInstance (vtkOutputWindow instance)
        {
            // instance must not be null, because GetNativePointer is called on it directly.
            global::System.IntPtr tmp_instance_inst = @instance.GetNativePointer ( );
            global::vtkOutputWindow* __arg0 = (global::vtkOutputWindow*) Module1.bao ( (global::vtkObjectBase*) tmp_instance_inst.ToPointer ( ) );
            bool __arg0_null = __arg0 != null;
            // If the pointer does not resolve through Module1.bao, the exception stops the call
            // before Module1.bas is reached.
            if (! __arg0_null)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            Module1.bas ( (global::vtkOutputWindow*) __arg0 );
        }

        public unsafe vtkOutputWindow () : base ( false )
        {
            bool __allocationSucceeded = false;

            try
            {
                // The base is built with false, so the native object comes only from Module1.baq.
                global::System.IntPtr __ptr = new global::System.IntPtr ( (void*) Module1.baq ( ) );
                this.SetNativePointer ( __ptr );
                __allocationSucceeded = true;
            }
            finally
            {
                // If allocation or SetNativePointer throws, the flag stays false and the base is
                // disposed before the exception propagates.
                if (! __allocationSucceeded)
                {
                    base.Dispose ( true );
                }
            }
        }

        public vtkOutputWindow([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {}

        public vtkOutputWindow(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {}

        private void DisposeManaged()
        {}

        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // DisposeManaged is empty. Because it sits in try, base.Dispose(true) in the
                    // finally still runs if it ever throws.
                    this.DisposeManaged();
                    return;
                }
                finally
                {
                    base.Dispose(true);
                }
            }

            // Only the finalizer path (disposing false) reaches this call, and it skips
            // DisposeManaged.
            base.Dispose(false);
        }
    }
}
