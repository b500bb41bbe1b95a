/*
 * Wraps a native float array derived from vtkDataArray, with element reads, writes, resizing and
 * appends. Every method resolves m_instance through Module1.ajb and throws ApplicationException
 * when that gives null. It then calls one Module1 function with the typed pointer and the caller's
 * arguments unchanged. Nothing is cached on the managed side, so each get or set goes straight to
 * the native array. Ids and counts are passed on without any range check in this class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkFloatArray : vtkDataArray
    {
        public unsafe string GetClassName()
        {
            global::System.IntPtr __intPtr;
            // The same null check opens every instance method of this class. It guarantees the
            // pointer handed to the later Module1 call is never null.
            global::vtkFloatArray* value = (global::vtkFloatArray*) Module1.ajb ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            sbyte* __ptr = Module1.wg ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ptr );
            // The native class name is copied into a managed string, so later changes to native
            // memory cannot affect the returned value.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi ( __intPtr );
        }
        
        public unsafe vtkFloatArray NewInstance ()
        {
            global::System.IntPtr __intPtr;
            global::vtkFloatArray* value = (global::vtkFloatArray*) Module1.ajb ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkFloatArray* __ret = Module1.ajc ( (global::vtkFloatArray*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            // A new managed wrapper is created on each call, so two calls never return the same
            // wrapper object.
            return new global::vtk.vtkFloatArray ( __intPtr, false );
        }
        
        public static unsafe vtkFloatArray SafeDownCast (vtkObject o)
        {
            global::System.IntPtr __intPtr;
            // o must not be null, because its native pointer is read before any check is made.
            global::vtkObject* value = (global::vtkObject*) Module1.xc ( (global::vtkObjectBase*) o.GetNativePointer ( ).ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            global::vtkFloatArray* __ret = Module1.ajb ( (global::vtkObjectBase*) value );
            __intPtr = new global::System.IntPtr ( (void*) __ret );
            return new global::vtk.vtkFloatArray ( __intPtr, false );
        }
        
        public unsafe float GetValue (int id)
        {
            global::vtkFloatArray* value = (global::vtkFloatArray*) Module1.ajb ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The float from Module1.ajh is returned by value. No bounds check on id happens on
            // this side.
            global::System.Single __ret = Module1.ajh ( (global::vtkFloatArray*) value, @id );
            return __ret;
        }
        
        public unsafe void SetValue (int id, float value)
        {
            // The local is named value_0 because the parameter already uses the name value.
            global::vtkFloatArray* value_0 = (global::vtkFloatArray*) Module1.ajb ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value_0 != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // Arguments are forwarded in the order id, then value.
            Module1.aji ( (global::vtkFloatArray*) value_0, @id, @value );
        }
        
        public unsafe void SetNumberOfValues (int number)
        {
            global::vtkFloatArray* value = (global::vtkFloatArray*) Module1.ajb ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // number is forwarded as given, so zero or negative counts reach native code
            // unchanged.
            Module1.ajj ( (global::vtkFloatArray*) value, @number );
        }
        
        public unsafe void InsertValue (int id, float f)
        {
            global::vtkFloatArray* value = (global::vtkFloatArray*) Module1.ajb ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // Uses the same argument order as SetValue (id, then value) but is routed to
            // Module1.ajk instead of Module1.aji.
            Module1.ajk ( (global::vtkFloatArray*) value, @id, @f );
        }
        
        public unsafe int InsertNextValue (float f)
        {
            global::vtkFloatArray* value = (global::vtkFloatArray*) Module1.ajb ( (global::vtkObjectBase*) this.m_instance.ToPointer ( ) );
            bool hasPtr = value != null;
            if (! hasPtr)
            {
                throw new System.ApplicationException ( "Could not downcast pointer to native class." );
            }
            // The int from Module1.ajl is passed back to the caller unchanged; no managed count is
            // kept alongside it.
            global::System.Int32 __ret = Module1.ajl ( (global::vtkFloatArray*) value, @f );
            return __ret;
        }

        /// <summary>
        /// The base is built with false, so it allocates nothing; the native array comes from
        /// Module1.ajn.
        /// </summary>
        public unsafe vtkFloatArray () : base ( false )
        {
            bool __allocationSucceeded = false;

            try
            {
                global::System.IntPtr __ptr = new global::System.IntPtr ( (void*) Module1.ajn ( ) );
                this.SetNativePointer ( __ptr );
                __allocationSucceeded = true;
            }
            finally
            {
                // A throw from Module1.ajn or SetNativePointer leaves the flag false. The base is
                // then disposed before the exception propagates.
                if (! __allocationSucceeded)
                {
                    base.Dispose ( true );
                }
            }
        }

        public vtkFloatArray([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {}

        public vtkFloatArray(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {}

        private void DisposeManaged()
        {}

        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            // The return inside try still runs the finally, so disposing calls base.Dispose(true)
            // once and never falls through to base.Dispose(false).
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
