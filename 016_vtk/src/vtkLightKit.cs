/*
 * Wraps a native lighting kit whose key, fill and back lights are steered by elevation and azimuth
 * angles, and which can add its lights to a renderer or remove them. Each instance method
 * downcasts m_instance with vtkLightKit_Downcast, throws ApplicationException on a null result,
 * and forwards scalars unchanged. Angles are therefore written and read as doubles with no range
 * check on the managed side. Three static helpers turn integer type and subtype codes into strings
 * without any instance. The headlight warmth accessors carry Obsolete, so each call to them
 * compiles with a warning.
 */
namespace vtk
{
    using Microsoft.VisualArts.CWrapper;
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// <para>
    /// a three point lighting model
    /// </para>
    ///  Summary
    /// <para>
    /// vtkLightKit illuminates the scene with 3 lights; a key light, fill light
    /// and headlight. The key light is usually positioned up and off to the
    /// side of the view (its angle can be changed from the default), the fill
    /// light is usually positioned closer to the camera, sometimes even
    /// directed in line with the camera. The headlight is a light that always
    /// follows a camera's position and direction. All are directional (parallel
    /// ray) lights.
    /// </para>
    ///  Caveats
    /// <para>
    /// This code is an implementation of the KeyLight algorithm. It provides
    /// the basic lighting needed to illuminate a two sided
    /// object so that light objects are not silhouetted against a light 
    /// background.
    /// </para>
    /// </summary>
    public class vtkLightKit : vtkObject
    {
        
        /// <summary>
        /// Downcasts m_instance to a vtkLightKit and then reads the class name through the
        /// vtkObjectBase view of the same pointer.
        /// </summary>
        public unsafe string GetClassName()
        {
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            sbyte* pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkObjectBase_GetClassName(vtkLightKitInstanceAsVtkObjectBase);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            // The native C string is copied into a managed string; a zero pointer gives null.
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// Requests a new native object of the same class from this kit and returns it wrapped,
        /// with bConst false, in a separate managed vtkLightKit.
        /// </summary>
        public unsafe vtkLightKit NewInstance()
        {
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            VTK.vtkLightKit* pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_NewInstance(vtkLightKitInstance);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return new vtkLightKit(pReturnValue_Ptr, false);
        }
        
        /// <summary>
        /// Two stages: a vtkObject-level safe downcast that throws ApplicationException on failure,
        /// then the kit-specific downcast. A null o fails earlier, at GetNativePointer, with
        /// NullReferenceException.
        /// </summary>
        public static unsafe vtkLightKit SafeDownCast(vtkObject o)
        {
            VTK.vtkObject* pOInstance;
            IntPtr oTemp = o.GetNativePointer();
            pOInstance = VTK.vtkObject_SafeDownCast(((VTK.vtkObjectBase*)((void*)oTemp)));
            if ((pOInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            VTK.vtkLightKit* pReturnValue;
            VTK.vtkObjectBase* pOInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(pOInstance));
            pReturnValue = VTK.vtkLightKit_Downcast(pOInstanceAsVtkObjectBase);
            // Convert native pointer to wrapped instance
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            // The resulting wrapper shares the native object with o rather than copying it.
            return new vtkLightKit(pReturnValue_Ptr, false);
        }
        
        /// <summary>
        /// <para>
        /// Set the warmth/coolness of the headlight.
        /// For definition of warmth, see Retrospective of Computer
        /// Graphcis at Siggraph 2000.
        /// When set to 0.5 correponds to no coloring.
        /// Deprecated use AddLightsToRenderer instead
        /// </para>
        /// </summary>
        [Obsolete("This method declared deprecated")]
        public unsafe void SetHeadlightWarmth(double v)
        {
            // Marked Obsolete, so each call site compiles with a warning. The value still reaches
            // the native kit exactly as given, for example 0.5 or 0.9, with no range check here.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            // The single double goes to the native setter as is.
            VTK.vtkLightKit_SetHeadlightWarmth(vtkLightKitInstance, v);
        }
        
        /// <summary>
        /// <para>
        /// Set the warmth/coolness of the headlight.
        /// For definition of warmth, see Retrospective of Computer
        /// Graphcis at Siggraph 2000.
        /// When set to 0.5 correponds to no coloring.
        /// Deprecated use AddLightsToRenderer instead
        /// </para>
        /// </summary>
        [Obsolete("This method declared deprecated")]
        public unsafe double GetHeadlightWarmth()
        {
            // Also Obsolete. It reads the current warmth straight from the native kit and returns
            // the double unchanged.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            double pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_GetHeadlightWarmth(vtkLightKitInstance);
            // No managed copy of the warmth is kept, so this value always comes from the native
            // object at call time.
            return pReturnValue;
        }
        
        /// <summary>
        /// <para>
        /// Provides an angular way of setting both up and around.
        /// </para>
        /// </summary>
        public unsafe void SetKeyLightAngle(double elevation, double azimuth)
        {
            // Sets both key-light angles in one native call, elevation first and azimuth second.
            // Swapped arguments are not detected here.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            // One call sets both angles. SetKeyLightElevation and SetKeyLightAzimuth each send
            // only one of them.
            VTK.vtkLightKit_SetKeyLightAngle(vtkLightKitInstance, elevation, azimuth);
        }
        
        public unsafe void SetKeyLightElevation(double x)
        {
            // Sends only the key-light elevation; the azimuth is not passed. For example,
            // SetKeyLightElevation(50) does not send the key-light azimuth.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetKeyLightElevation(vtkLightKitInstance, x);
        }
        
        public unsafe void SetKeyLightAzimuth(double x)
        {
            // Sends only the key-light azimuth; the elevation is not passed.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetKeyLightAzimuth(vtkLightKitInstance, x);
        }
        
        public unsafe double GetKeyLightElevation()
        {
            // Reads the key-light elevation directly from the native kit. A value written by
            // SetKeyLightElevation or SetKeyLightAngle is read back through native state, with no
            // managed cache in between.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            double pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_GetKeyLightElevation(vtkLightKitInstance);
            return pReturnValue;
        }
        
        public unsafe double GetKeyLightAzimuth()
        {
            // Reads the key-light azimuth from the native kit and returns it as a double,
            // unchanged.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            double pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_GetKeyLightAzimuth(vtkLightKitInstance);
            return pReturnValue;
        }
        
        /// <summary>
        /// <para>
        /// Provides an angular way of setting both up and around.
        /// </para>
        /// </summary>
        public unsafe void SetFillLightAngle(double elevation, double azimuth)
        {
            // Sets both fill-light angles in one native call, in the order elevation then azimuth.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetFillLightAngle(vtkLightKitInstance, elevation, azimuth);
        }
        
        public unsafe void SetFillLightElevation(double x)
        {
            // Sends only the fill-light elevation to the native kit; the fill-light azimuth is not
            // part of this call.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetFillLightElevation(vtkLightKitInstance, x);
        }
        
        public unsafe void SetFillLightAzimuth(double x)
        {
            // Sends only the fill-light azimuth to the native kit; the fill-light elevation is not
            // part of this call.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetFillLightAzimuth(vtkLightKitInstance, x);
        }
        
        public unsafe double GetFillLightElevation()
        {
            // Returns the fill-light elevation as read from the native kit at call time.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            double pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_GetFillLightElevation(vtkLightKitInstance);
            return pReturnValue;
        }
        
        public unsafe double GetFillLightAzimuth()
        {
            // Returns the fill-light azimuth as read from the native kit at call time.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            double pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_GetFillLightAzimuth(vtkLightKitInstance);
            return pReturnValue;
        }
        
        /// <summary>
        /// <para>
        /// Provides an angular way of setting both up and around.
        /// </para>
        /// </summary>
        public unsafe void SetBackLightAngle(double elevation, double azimuth)
        {
            // Sets both back-light angles in one native call, elevation first. The angles are
            // forwarded unchanged, so negative values or values above 360 reach the native kit as
            // given.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetBackLightAngle(vtkLightKitInstance, elevation, azimuth);
        }
        
        public unsafe void SetBackLightElevation(double x)
        {
            // Sends only the back-light elevation; the back-light azimuth is not passed.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetBackLightElevation(vtkLightKitInstance, x);
        }
        
        public unsafe void SetBackLightAzimuth(double x)
        {
            // Sends only the back-light azimuth; the back-light elevation is not passed.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_SetBackLightAzimuth(vtkLightKitInstance, x);
        }
        
        public unsafe double GetBackLightElevation()
        {
            // Returns the back-light elevation from the native kit with no conversion.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            double pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_GetBackLightElevation(vtkLightKitInstance);
            return pReturnValue;
        }
        
        public unsafe double GetBackLightAzimuth()
        {
            // Returns the back-light azimuth from the native kit with no conversion.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            double pReturnValue;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            pReturnValue = VTK.vtkLightKit_GetBackLightAzimuth(vtkLightKitInstance);
            return pReturnValue;
        }
        
        /// <summary>
        /// <para>
        /// Add or remove lights to/from a renderer
        /// </para>
        /// </summary>
        public unsafe void AddLightsToRenderer(vtkRenderer renderer)
        {
            // The renderer is checked first and must downcast to a native vtkRenderer. A null
            // renderer throws NullReferenceException, and a mismatched one throws
            // ApplicationException, before the kit is examined.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            VTK.vtkRenderer* rendererInstance;
            VTK.vtkObjectBase* rendererInstanceAsVtkObjectBase;
            IntPtr rendererTemp = renderer.GetNativePointer();
            rendererInstance = VTK.vtkRenderer_Downcast((VTK.vtkObjectBase*)((void*)rendererTemp));
            if ((rendererInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            rendererInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(rendererInstance));
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            // Only the native renderer pointer is passed on. This class has no fields, so it does
            // not keep the managed vtkRenderer wrapper.
            VTK.vtkLightKit_AddLightsToRenderer(vtkLightKitInstance, rendererInstance);
        }
        
        public unsafe void RemoveLightsFromRenderer(vtkRenderer renderer)
        {
            // Uses the same checks in the same order as AddLightsToRenderer, then asks the native
            // kit to take its lights out of the given renderer.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            VTK.vtkRenderer* rendererInstance;
            VTK.vtkObjectBase* rendererInstanceAsVtkObjectBase;
            IntPtr rendererTemp = renderer.GetNativePointer();
            rendererInstance = VTK.vtkRenderer_Downcast((VTK.vtkObjectBase*)((void*)rendererTemp));
            if ((rendererInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            rendererInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(rendererInstance));
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            // The renderer pointer is the only link between kit and renderer on this side. Pass
            // the renderer that earlier received the lights.
            VTK.vtkLightKit_RemoveLightsFromRenderer(vtkLightKitInstance, rendererInstance);
        }
        
        public unsafe void DeepCopy(vtkLightKit kit)
        {
            // The source kit is checked before this one. A null kit throws NullReferenceException
            // before this instance is downcast.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            VTK.vtkLightKit* kitInstance;
            VTK.vtkObjectBase* kitInstanceAsVtkObjectBase;
            IntPtr kitTemp = kit.GetNativePointer();
            kitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)kitTemp));
            if ((kitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            kitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(kitInstance));
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            // Copies native state from kitInstance into this kit. The managed wrappers stay bound
            // to their own native objects.
            VTK.vtkLightKit_DeepCopy(vtkLightKitInstance, kitInstance);
        }
        
        /// <summary>
        /// <para>
        /// Force the lightkit to update after a change.
        /// use this to force the kit to work in if you have an active
        /// actor that does not have a set property method called for example.
        /// </para>
        /// </summary>
        public unsafe void Update()
        {
            // Takes no arguments and returns nothing; any recomputation happens entirely in the
            // native kit.
            VTK.vtkLightKit* vtkLightKitInstance;
            VTK.vtkObjectBase* vtkLightKitInstanceAsVtkObjectBase;
            IntPtr vtkLightKitInstanceTemp = m_instance;
            vtkLightKitInstance = VTK.vtkLightKit_Downcast((VTK.vtkObjectBase*)((void*)vtkLightKitInstanceTemp));
            if ((vtkLightKitInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightKitInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightKitInstance));
            VTK.vtkLightKit_Update(vtkLightKitInstance);
        }
        
        /// <summary>
        /// <para>
        /// Get a string given an integer representing a Light Type
        /// i.e. GetStringFromType(this->LightSubTypeFlag);
        /// </para>
        /// </summary>
        public static unsafe string GetStringFromType(int type)
        {
            // Static, so no instance or downcast is needed and it works before any kit exists. The
            // integer goes straight to the native function without a range check.
            sbyte* pReturnValue;
            pReturnValue = VTK.vtkLightKit_GetStringFromType(type);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            // The returned C string is copied into a managed string. A zero pointer from the
            // native side becomes null.
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// <para>
        /// Get a string given an integer representing a Light sub-Type
        /// i.e. GetStringFromSubType(this->LightSubTypeFlag);
        /// </para>
        /// </summary>
        public static unsafe string GetStringFromSubType(int type)
        {
            // Static and instance-free like GetStringFromType. The subtype integer is passed
            // unchanged and the native C string is copied on return.
            sbyte* pReturnValue;
            pReturnValue = VTK.vtkLightKit_GetStringFromSubType(type);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// <para>
        /// Get a short string given an integer representing a Light sub-Type
        /// i.e. GetShortStringFromSubType(this->LightSubTypeFlag);
        /// </para>
        /// </summary>
        public static unsafe string GetShortStringFromSubType(int subtype)
        {
            // Same shape as GetStringFromSubType, but it calls the native short-name function. A
            // zero pointer result becomes a null string.
            sbyte* pReturnValue;
            pReturnValue = VTK.vtkLightKit_GetShortStringFromSubType(subtype);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// Passes false to the base constructor, then creates the native kit with vtkLightKit_New
        /// and stores it.
        /// </summary>
        public unsafe vtkLightKit()
            : 
                base(false)
        {
            // The flag records successful creation. If anything throws before it is set, the
            // finally block calls base.Dispose(true) so the partially built wrapper is disposed
            // before the exception escapes.
            bool _disposed = false;
            try
            {
                IntPtr vtkLightKitInstance = ((IntPtr)(VTK.vtkLightKit_New()));
                base.SetNativePointer(vtkLightKitInstance);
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
        /// Passes the flag to the vtkObject constructor and creates no native kit.
        /// </summary>
        public vtkLightKit([MarshalAs(UnmanagedType.U1)] bool donothing)
            : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native kit pointer. NewInstance and SafeDownCast create their results
        /// this way with bConst false.
        /// </summary>
        public vtkLightKit(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// The kit class holds no fields, so this release step is empty.
        /// </summary>
        private void ReleaseUnmanagedResources()
        {
        }
        
        /// <summary>
        /// With disposing true, base.Dispose(true) sits in a finally block so it runs even if the
        /// local step throws. With false, only base.Dispose(false) is called.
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
