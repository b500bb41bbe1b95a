/*
 * Wraps a native vtkGarbageCollector. Most members are static and forward straight to Module1 with
 * no wrapper instance and no managed state. Only GetClassName and NewInstance resolve m_instance
 * through Module1.akh, throwing ApplicationException on null. SafeDownCast takes any vtkObject and
 * resolves its pointer the same way.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkGarbageCollector : vtkObject
    {
        public unsafe string GetClassName()
        {
            global::System.IntPtr __intPtr;
            // The null check guarantees Module1.wg gets a non-null pointer.
            global::vtkGarbageCollector* value = (global::vtkGarbageCollector*) Module1.akh ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            sbyte* __ptr = Module1.wg ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ptr );
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe vtkGarbageCollector NewInstance ()
        {
            global::System.IntPtr __intPtr;
            global::vtkGarbageCollector* value = (global::vtkGarbageCollector*) Module1.akh ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkGarbageCollector* __ret = Module1.aki ( (global::vtkGarbageCollector*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            // Each call yields a new managed wrapper with bConst false.
            return new global::vtk.vtkGarbageCollector ( __intPtr, false );
        }
        
        public static unsafe vtkGarbageCollector SafeDownCast (vtkObject o)
        {
            global::System.IntPtr __intPtr;
            // o must not be null, because its native pointer is read first.
            global::vtkObject* value = (global::vtkObject*) Module1.xc ( (global::vtkObjectBase*) o.GetNativePointer ( ).ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkGarbageCollector* __ret = Module1.akh ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            return new global::vtk.vtkGarbageCollector ( __intPtr, false );
        }
        
        public static unsafe void Collect (vtkObjectBase root)
        {
            // root must not be null. Its native pointer goes to Module1.akk without the null or
            // type check the instance methods perform.
            global::System.IntPtr tmp_root_inst = root.GetNativePointer ( );
            Module1.akk ( (global::vtkObjectBase*) tmp_root_inst.ToPointer ( ) );
        }
        
        public static void Collect ()
        {
            // The parameterless overload calls a Module1.akk that takes no argument, so no root
            // object is involved.
            Module1.akk ( );
        }
        
        public static void DeferredCollectionPush ()
        {
            // A plain pass-through with no managed counter, so nothing here checks that pushes and
            // pops match.
            Module1.akl ( );
        }
        
        public static void DeferredCollectionPop ()
        {
            // Like DeferredCollectionPush, this keeps no state, so extra calls are passed to
            // Module1.akm unchecked.
            Module1.akm ( );
        }
        
        public static void SetGlobalDebugFlag (int flag)
        {
            // flag goes to Module1.akn as a raw int; no range is enforced here.
            Module1.akn ( flag );
        }
        
        public static int GetGlobalDebugFlag ()
        {
            // The int from Module1.ako is returned unchanged.
            global::System.Int32 __ret = Module1.ako ( );
            return __ret;
        }

        public unsafe vtkGarbageCollector () : base ( false )
        {
            bool __allocationSucceeded = false;

            try
            {
                // The base is built with false; the native object comes from Module1.akj.
                global::System.IntPtr __ptr = new global::System.IntPtr ( (void*) Module1.akj ( ) );
                this.SetNativePointer ( __ptr );
                __allocationSucceeded = true;
            }
            finally
            {
                // On a throw from allocation or SetNativePointer, the base is disposed before the
                // exception propagates.
                if (! __allocationSucceeded)
                {
                    base.Dispose ( true );
                }
            }
        }

        public vtkGarbageCollector([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {}

        public vtkGarbageCollector(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {}

        private void DisposeManaged()
        {}

        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // The finally runs base.Dispose(true) once when disposing; only the finalizer path
            // reaches base.Dispose(false).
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
