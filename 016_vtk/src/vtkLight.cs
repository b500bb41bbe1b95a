/*
 * Wraps a native light behind a managed class. Each instance method reads the native pointer held
 * in m_instance and checks it with vtkLight_Downcast. If that check yields null, the method throws
 * ApplicationException; otherwise it forwards the arguments to the matching VTK entry point.
 * Results come back as plain scalars, as strings copied with Marshal.PtrToStringAnsi, as new
 * three-element double arrays copied out of native memory, or as new vtkLight wrappers built
 * around a returned pointer. The default constructor creates the native object and stores it with
 * SetNativePointer, while the other two constructors hand everything to the base class. Disposal
 * runs an empty local release step before the base cleanup.
 */
namespace vtk
{
    using Microsoft.VisualArts.CWrapper;
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// <para>
    /// create a light in a scene
    /// </para>
    ///  Summary
    /// <para>
    /// vtkLight is a virtual object representing a light in the rendering
    /// process. The user can specify the light's position, focal point, color,
    /// intensity, and whether the light is directional or positional. vtkCamera
    /// invokes two methods of vtkLight. The method Render() is called first,
    /// once per rendering. Then, for each actor, the method Update() is called.
    /// </para>
    ///  Caveats
    /// <para>
    /// Directional lights are significantly faster for rendering.
    /// Light types other than scene light right now.
    /// </para>
    ///  See Also
    /// <para>
    /// vtkCamera vtkLightActor
    /// </para>
    /// </summary>
    public class vtkLight : vtkObject
    {
        
        /// <summary>
        /// Returns the native object's class name. The pointer is first checked as a vtkLight, then
        /// viewed as vtkObjectBase so the base-class name query can be called, and the C string it
        /// returns is copied into a managed string.
        /// </summary>
        public unsafe string GetClassName()
        {
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            sbyte* pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            // The downcast is repeated on every call rather than cached. A wrapper whose pointer
            // is not a vtkLight therefore fails on first use of any method, always with the same
            // ApplicationException text.
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This is the same object seen through its vtkObjectBase type, which is the type
            // vtkObjectBase_GetClassName takes.
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            pReturnValue = VTK.vtkObjectBase_GetClassName(vtkLightInstanceAsVtkObjectBase);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            // PtrToStringAnsi copies bytes up to the terminating zero into a new managed string. A
            // zero pointer gives a null string, not an exception.
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// Asks the native light for a new instance of its own class and wraps the returned pointer
        /// in a fresh managed vtkLight, passing false for bConst.
        /// </summary>
        public unsafe vtkLight NewInstance()
        {
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            VTK.vtkLight* pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            // The native call takes the vtkLight pointer itself, not the vtkObjectBase view
            // computed just above.
            pReturnValue = VTK.vtkLight_NewInstance(vtkLightInstance);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return new vtkLight(pReturnValue_Ptr, false);
        }
        
        /// <summary>
        /// Converts any wrapped vtkObject into a vtkLight wrapper in two stages. First a
        /// vtkObject-level safe downcast must succeed; then a vtkLight downcast whose null result
        /// means the object is some other class.
        /// </summary>
        public static unsafe vtkLight SafeDownCast(vtkObject o)
        {
            VTK.vtkObject* pOInstance;
            // A null argument fails here with NullReferenceException. A null from the downcast
            // that follows returns null.
            IntPtr oTemp = o.GetNativePointer();
            pOInstance = VTK.vtkObject_SafeDownCast(((VTK.vtkObjectBase*)((void*)oTemp)));
            // A failure at this first stage throws, unlike the second stage. Callers that test for
            // null on a mismatched type must still be ready for ApplicationException.
            if ((pOInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            VTK.vtkLight* pReturnValue;
            VTK.vtkObjectBase* pOInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(pOInstance));
            pReturnValue = VTK.vtkLight_Downcast(pOInstanceAsVtkObjectBase);
            // Returning null lets callers test the result instead of catching an exception. For
            // example, a wrapper whose native object is a vtkLightKit comes back as null here.
            if ((pReturnValue == null))
            {
                return null;
            }
            // Convert native pointer to wrapped instance
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            // The new wrapper points at the same native object that o wraps, so afterwards two
            // managed wrappers refer to it.
            return new vtkLight(pReturnValue_Ptr, false);
        }
        
        /// <summary>
        /// <para>
        /// Set/Get the color of the light
        /// </para>
        /// </summary>
        public unsafe void SetColor(double arg0, double arg1, double arg2)
        {
            // The three components go to the native light exactly as given. This wrapper does no
            // range or NaN check, so SetColor(2, -1, 0.5) is forwarded unchanged.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            // Arguments keep their order, so arg0, arg1 and arg2 reach the native call as the
            // first, second and third color components.
            VTK.vtkLight_SetColor(vtkLightInstance, arg0, arg1, arg2);
        }
        
        /// <summary>
        /// <para>
        /// Set/Get the color of the light
        /// </para>
        /// </summary>
        public unsafe double[] GetColor()
        {
            // The loop counter is unsigned, and the bound is the fixed count 3 because the native
            // getter hands back a bare pointer with no length.
            uint _i;
            double[] _nativeArray;
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            double* pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            // The returned pointer is neither kept nor freed here. Its three values are copied out
            // immediately and the pointer is then dropped.
            pReturnValue = VTK.vtkLight_GetColor(vtkLightInstance);
            // A new array is built on every call, so editing it changes nothing on the light;
            // SetColor must be called to apply a change. For example, a light set to (1, 0.5, 0)
            // yields a separate array {1, 0.5, 0} on each call.
            _nativeArray = new double[3];
            _i = 0;
            while ((_i < 3))
            {
                _nativeArray[_i] = pReturnValue[_i];
                _i = ((_i + 1));
            }
            return _nativeArray;
        }
        
        /// <summary>
        /// <para>
        /// Return the transformed position and focal point
        /// </para>
        /// <para>
        /// of the light. These methods should only be called after
        /// </para>
        /// <para>
        /// the Render() method is called.
        /// </para>
        /// </summary>
        public unsafe double[] GetTransformedPosition()
        {
            // Uses the same copy-out pattern as GetColor, reading exactly three doubles from the
            // pointer the native transformed-position getter returns.
            uint _i;
            double[] _nativeArray;
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            double* pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            pReturnValue = VTK.vtkLight_GetTransformedPosition(vtkLightInstance);
            // The x, y and z values are copied into a fresh array, so later changes to the light
            // do not alter an array already handed to a caller.
            _nativeArray = new double[3];
            _i = 0;
            while ((_i < 3))
            {
                _nativeArray[_i] = pReturnValue[_i];
                _i = ((_i + 1));
            }
            return _nativeArray;
        }
        
        public unsafe double[] GetTransformedFocalPoint()
        {
            // Works like GetTransformedPosition but reads the transformed focal point. The caller
            // again receives its own three-element copy.
            uint _i;
            double[] _nativeArray;
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            double* pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            // Three values are read from this pointer. The managed side has no way to check the
            // length, so the count of 3 is fixed in the loop below.
            pReturnValue = VTK.vtkLight_GetTransformedFocalPoint(vtkLightInstance);
            _nativeArray = new double[3];
            _i = 0;
            while ((_i < 3))
            {
                _nativeArray[_i] = pReturnValue[_i];
                _i = ((_i + 1));
            }
            return _nativeArray;
        }
        
        /// <summary>
        /// <para>
        /// Set the light's direction in degrees. Altitude is the rotation 
        /// about the horizontal (y) axis, azimuth is the rotation about the 
        /// vertical (x) axis. Note: this will void any position
        /// </para>
        /// <para>
        /// transformation
        /// </para>
        /// </summary>
        public unsafe void SetDirectionAngle(double elevation, double azimuth)
        {
            // Elevation and azimuth are passed on in that order with no range check. Swapping them
            // at a call site is not caught here, and values such as 370 degrees arrive unchanged.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            VTK.vtkLight_SetDirectionAngle(vtkLightInstance, elevation, azimuth);
        }
        
        public unsafe void DeepCopy(vtkLight light)
        {
            // The source light is checked before this instance, so an invalid source throws before
            // this object is examined. A null light throws NullReferenceException from
            // GetNativePointer.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            VTK.vtkLight* pLightInstance;
            VTK.vtkObjectBase* pLightInstanceAsVtkObjectBase;
            IntPtr lightTemp = light.GetNativePointer();
            pLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)lightTemp));
            if ((pLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            pLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(pLightInstance));
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            // The native copy runs from pLightInstance into this light. Both managed wrappers keep
            // pointing at their own native objects, and only the target's native state changes.
            VTK.vtkLight_DeepCopy(vtkLightInstance, pLightInstance);
        }
        
        public unsafe void SetLightTypeToHeadlight()
        {
            // Switches the native light to the headlight type with one argument-free native call.
            // LightTypeIsHeadlight reports the type back.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            VTK.vtkLight_SetLightTypeToHeadlight(vtkLightInstance);
        }
        
        public unsafe void SetLightTypeToSceneLight()
        {
            // Switches the native light to the scene-light type with one argument-free native
            // call. LightTypeIsSceneLight reports the type back.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            VTK.vtkLight_SetLightTypeToSceneLight(vtkLightInstance);
        }
        
        public unsafe void SetLightTypeToCameraLight()
        {
            // Switches the native light to the camera-light type with one argument-free native
            // call. LightTypeIsCameraLight reports the type back.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            VTK.vtkLight_SetLightTypeToCameraLight(vtkLightInstance);
        }
        
        public unsafe int LightTypeIsHeadlight()
        {
            // The native int is returned unchanged rather than converted to bool.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            int pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            pReturnValue = VTK.vtkLight_LightTypeIsHeadlight(vtkLightInstance);
            return pReturnValue;
        }
        
        public unsafe int LightTypeIsSceneLight()
        {
            // Returns the native int answer for the scene-light type as is, without mapping it to
            // bool.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            int pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            pReturnValue = VTK.vtkLight_LightTypeIsSceneLight(vtkLightInstance);
            return pReturnValue;
        }
        
        public unsafe int LightTypeIsCameraLight()
        {
            // Returns the native int answer for the camera-light type as is, without mapping it to
            // bool.
            VTK.vtkLight* vtkLightInstance;
            VTK.vtkObjectBase* vtkLightInstanceAsVtkObjectBase;
            int pReturnValue;
            IntPtr vtkLightInstanceTemp = m_instance;
            vtkLightInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)vtkLightInstanceTemp));
            if ((vtkLightInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightInstance));
            pReturnValue = VTK.vtkLight_LightTypeIsCameraLight(vtkLightInstance);
            return pReturnValue;
        }
        
        /// <summary>
        /// Passes false to the base constructor, then creates the native light itself and stores
        /// its pointer.
        /// </summary>
        public unsafe vtkLight()
            : 
                base(false)
        {
            // Despite its name, _disposed becomes true only after the native object exists and has
            // been stored, so it marks success. If vtkLight_New or SetNativePointer throws, the
            // finally block sees false and calls base.Dispose(true) before the exception leaves
            // the constructor.
            bool _disposed = false;
            try
            {
                IntPtr vtkLightInstance = ((IntPtr)(VTK.vtkLight_New()));
                base.SetNativePointer(vtkLightInstance);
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
        /// Passes the flag straight to the base constructor and creates no native object here.
        /// </summary>
        public vtkLight([MarshalAs(UnmanagedType.U1)] bool donothing)
            : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a native pointer that already exists. NewInstance, SafeDownCast and
        /// vtkLightCollection.GetNextItem all build their results this way, passing false for
        /// bConst.
        /// </summary>
        public vtkLight(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// The class declares no fields, so there is nothing to release here. Dispose calls this
        /// step before the base cleanup.
        /// </summary>
        private void ReleaseUnmanagedResources()
        {
        }
        
        /// <summary>
        /// With disposing true, the local release step runs first and the finally block still calls
        /// base.Dispose(true) if that step throws. With false, only base.Dispose(false) runs and
        /// the local step is skipped.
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
