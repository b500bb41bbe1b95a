/*
 * Wraps a native generic render window interactor, a subclass of the interactor wrapper, and adds
 * only its class name, instance creation, downcast and lifetime handling. Each method takes the
 * native pointer from m_instance, confirms it is of this native subclass type, and calls the
 * matching Module1 entry. Inherited interactor methods keep working on the same pointer through
 * their own downcast to the base native interactor type.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;

namespace vtk
{
    //----------------------------------------------------------------------------
    public class vtkGenericRenderWindowInteractor : vtkRenderWindowInteractor
    {
        //----------------------------------------------------------------------------
        public String GetClassName()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                // The check is against this subclass's native type. A wrapper built over a plain
                // native interactor fails here, even though the inherited interactor methods would
                // accept it.
                global::vtkGenericRenderWindowInteractor* inst = Module1.vtkGenericRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The name is read through the vtkObjectBase entry on the same pointer and then
                // copied into a managed string.
                sbyte* ret_tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                return Marshal.PtrToStringAnsi(__retval);
            }
        }

        //----------------------------------------------------------------------------
        public vtkGenericRenderWindowInteractor NewInstance()
        {
            IntPtr ret =  m_instance;
            unsafe
            {
                global::vtkGenericRenderWindowInteractor* inst = Module1.vtkGenericRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)ret.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // This creates another native object of the same type, and the wrapper returned
                // below is separate from this one with its own lifetime.
                global::vtkGenericRenderWindowInteractor* ret_tmp = Module1.vtkGenericRenderWindowInteractor_NewInstance_22( inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                vtkGenericRenderWindowInteractor __result_wrapped = new vtkGenericRenderWindowInteractor(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public static vtkGenericRenderWindowInteractor SafeDownCast(vtkObject o)
        {
            // o must be non-null, because its native pointer is read before either downcast.
            IntPtr __o = o.GetNativePointer();
            unsafe
            {
                // A pointer that is not a native vtkObject throws here, before the
                // subclass-specific downcast is tried.
                global::vtkObject* inst = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)__o.ToPointer());
                if (inst == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkGenericRenderWindowInteractor* ret_tmp = Module1.vtkGenericRenderWindowInteractor_SafeDownCast((global::vtkObjectBase*)inst);
                IntPtr __retval = new IntPtr(ret_tmp);
                vtkGenericRenderWindowInteractor __result_wrapped = new vtkGenericRenderWindowInteractor(__retval, false);
                return __result_wrapped;
            }
        }

        //----------------------------------------------------------------------------
        public vtkGenericRenderWindowInteractor() : base(false)
        {
            // This is the same construction guard as the other wrappers: the native object is
            // created and attached inside try, and the base is disposed in finally if that did not
            // complete.
            bool __created = false;
            try
            {
                unsafe
                {
                    IntPtr __ptr = new IntPtr(Module1.vtkGenericRenderWindowInteractor_New());
                    SetNativePointer(__ptr);
                }
                __created = true;
            }
            finally
            {
                // Runs only when creation or SetNativePointer threw. The exception still reaches
                // the caller after the base dispose.
                if( !__created)
                    base.Dispose(true);
            }
        }

        //----------------------------------------------------------------------------
        public vtkGenericRenderWindowInteractor([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }
        
        //----------------------------------------------------------------------------
        public vtkGenericRenderWindowInteractor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }
#region Functions
        void __RegisterDerivedClasses()
        {
        }
#endregion


        //----------------------------------------------------------------------------
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Dispose only forwards the flag to the base class; no native call specific to this
            // class runs during disposal.
            if(disposing)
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
                // The finalizer path likewise hands straight to the base class with false.
                base.Dispose(false);
            }
        }
    }
}
