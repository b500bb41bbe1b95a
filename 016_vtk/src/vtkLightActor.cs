/*
 * Wraps a native light actor that derives from vtkProp3D on the managed side. Each instance method
 * downcasts m_instance with vtkLightActor_Downcast, throws ApplicationException when that yields
 * null, and forwards to the native entry point. SetLight links a wrapped vtkLight to the actor by
 * passing its native pointer, and SetClippingRange forwards two doubles. Class-name lookup,
 * NewInstance, SafeDownCast, construction and disposal follow the same steps as vtkLight.
 */
namespace vtk
{
    using Microsoft.VisualArts.CWrapper;
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// <para>
    /// vtkLightActor provides all elements of a lighting system.
    /// </para>
    ///  Summary
    /// <para>
    /// vtkLightActor encapsulates the positioning and orienation of a light as
    /// well as all of the Properties of lights. Since a light has a potentially
    /// infinite number of properties associated with it, the actors matrix is
    /// used to describe the position and orienation of the light, and the
    /// vtkLight class is used to describe the properties of the light.
    /// </para>
    ///  Caveats
    /// <para>
    /// positional lights are too slow.  Camera light actors are interactive,
    /// scene light actors are not.
    /// </para>
    /// </summary>
    public class vtkLightActor : vtkProp3D
    {
        
        /// <summary>
        /// Checks the pointer as a vtkLightActor, then asks the vtkObjectBase view for its class
        /// name and copies the C string into a managed string. A zero pointer from the native side
        /// yields null.
        /// </summary>
        public unsafe string GetClassName()
        {
            VTK.vtkLightActor* vtkLightActorInstance;
            VTK.vtkObjectBase* vtkLightActorInstanceAsVtkObjectBase;
            sbyte* pReturnValue;
            IntPtr vtkLightActorInstanceTemp = m_instance;
            vtkLightActorInstance = VTK.vtkLightActor_Downcast((VTK.vtkObjectBase*)((void*)vtkLightActorInstanceTemp));
            if ((vtkLightActorInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightActorInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightActorInstance));
            pReturnValue = VTK.vtkObjectBase_GetClassName(vtkLightActorInstanceAsVtkObjectBase);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// Creates a new native object of the same class through this actor and wraps the returned
        /// pointer in a new managed vtkLightActor with bConst false.
        /// </summary>
        public unsafe vtkLightActor NewInstance()
        {
            VTK.vtkLightActor* vtkLightActorInstance;
            VTK.vtkObjectBase* vtkLightActorInstanceAsVtkObjectBase;
            VTK.vtkLightActor* pReturnValue;
            IntPtr vtkLightActorInstanceTemp = m_instance;
            vtkLightActorInstance = VTK.vtkLightActor_Downcast((VTK.vtkObjectBase*)((void*)vtkLightActorInstanceTemp));
            if ((vtkLightActorInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightActorInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightActorInstance));
            pReturnValue = VTK.vtkLightActor_NewInstance(vtkLightActorInstance);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return new vtkLightActor(pReturnValue_Ptr, false);
        }
        
        /// <summary>
        /// Works in two stages like vtkLight.SafeDownCast. A null o throws NullReferenceException
        /// at GetNativePointer, and a failed vtkObject-level downcast throws ApplicationException.
        /// </summary>
        public static unsafe vtkLightActor SafeDownCast(vtkObject o)
        {
            VTK.vtkObject* pOInstance;
            IntPtr oTemp = o.GetNativePointer();
            pOInstance = VTK.vtkObject_SafeDownCast(((VTK.vtkObjectBase*)((void*)oTemp)));
            if ((pOInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            VTK.vtkLightActor* pReturnValue;
            VTK.vtkObjectBase* pOInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(pOInstance));
            pReturnValue = VTK.vtkLightActor_Downcast(pOInstanceAsVtkObjectBase);
            // A native object that is not a vtkLightActor, such as a plain vtkLight, comes back as
            // null rather than as an exception.
            if ((pReturnValue == null))
            {
                return null;
            }
            // Convert native pointer to wrapped instance
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return new vtkLightActor(pReturnValue_Ptr, false);
        }
        
        /// <summary>
        /// <para>
        /// Set/Get light.
        /// </para>
        /// </summary>
        public unsafe void SetLight(vtkLight light)
        {
            // The light argument is checked before the actor. A null light throws
            // NullReferenceException at GetNativePointer, so this method cannot pass a null light
            // to the native actor.
            VTK.vtkLightActor* vtkLightActorInstance;
            VTK.vtkObjectBase* vtkLightActorInstanceAsVtkObjectBase;
            VTK.vtkLight* pLightInstance;
            VTK.vtkObjectBase* pLightInstanceAsVtkObjectBase;
            IntPtr lightTemp = light.GetNativePointer();
            pLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)lightTemp));
            if ((pLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            pLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(pLightInstance));
            IntPtr vtkLightActorInstanceTemp = m_instance;
            vtkLightActorInstance = VTK.vtkLightActor_Downcast((VTK.vtkObjectBase*)((void*)vtkLightActorInstanceTemp));
            if ((vtkLightActorInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightActorInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightActorInstance));
            // Only the native light pointer crosses over. The managed vtkLight wrapper passed in
            // is not stored anywhere in this class, which has no fields.
            VTK.vtkLightActor_SetLight(vtkLightActorInstance, pLightInstance);
        }
        
        /// <summary>
        /// <para>
        /// Set/Get clipping range.
        /// </para>
        /// </summary>
        public unsafe void SetClippingRange(double dNear, double dFar)
        {
            // dNear and dFar are passed through in that order, with no check that near is below
            // far. For example, SetClippingRange(0.1, 100) and SetClippingRange(100, 0.1) both
            // reach the native actor exactly as given.
            VTK.vtkLightActor* vtkLightActorInstance;
            VTK.vtkObjectBase* vtkLightActorInstanceAsVtkObjectBase;
            IntPtr vtkLightActorInstanceTemp = m_instance;
            vtkLightActorInstance = VTK.vtkLightActor_Downcast((VTK.vtkObjectBase*)((void*)vtkLightActorInstanceTemp));
            if ((vtkLightActorInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightActorInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightActorInstance));
            VTK.vtkLightActor_SetClippingRange(vtkLightActorInstance, dNear, dFar);
        }
        
        /// <summary>
        /// Calls base(false), then creates the native actor with vtkLightActor_New and stores it.
        /// </summary>
        public unsafe vtkLightActor()
            : 
                base(false)
        {
            // The flag turns true only after the pointer is stored. Any exception before that
            // point makes the finally block call base.Dispose(true) before the exception
            // propagates.
            bool _disposed = false;
            try
            {
                IntPtr vtkLightActorInstance = ((IntPtr)(VTK.vtkLightActor_New()));
                base.SetNativePointer(vtkLightActorInstance);
                _disposed = true;
            }
            finally
            {
                if ((_disposed == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to the vtkProp3D constructor without creating a native actor.
        /// </summary>
        public vtkLightActor([MarshalAs(UnmanagedType.U1)] bool donothing)
            : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native actor pointer. NewInstance and SafeDownCast reach this
        /// constructor with bConst false.
        /// </summary>
        public vtkLightActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// No local unmanaged state exists to free. Dispose calls this step only on the disposing
        /// path.
        /// </summary>
        private void ReleaseUnmanagedResources()
        {
        }
        
        /// <summary>
        /// On the disposing path, the finally block makes sure base.Dispose(true) runs even if the
        /// local step throws. The finalizer-style path calls base.Dispose(false) alone.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if ((disposing == true))
            {
                try {
                    this.ReleaseUnmanagedResources();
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
