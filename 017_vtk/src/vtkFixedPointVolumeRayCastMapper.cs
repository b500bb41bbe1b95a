/*
 * Wraps a native fixed-point ray cast volume mapper as a vtkVolumeMapper subclass. It forwards
 * thread count, sample distance and render time queries, ray setup, per-volume and per-subvolume
 * initialization, subvolume rendering, image display and abort calls to Module1 routines. Instance
 * methods convert each managed object argument from its GetNativePointer value first and
 * m_instance last, throwing ApplicationException on the first null. So a bad argument is reported
 * before the mapper itself is checked. Numbers from native calls return unchanged, and object
 * results come back as new wrappers with bConst false. The managed class holds no state of its own
 * beyond the base class's pointer and enforces no order among the rendering steps.
 */
#pragma warning disable 1591

namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkFixedPointVolumeRayCastMapper : vtkVolumeMapper
    {
        
        /// <summary>
        /// Runs m_instance through Module1.ig and throws on null, then copies Module1.gy's char
        /// pointer into a managed string with Marshal.PtrToStringAnsi; a null pointer gives null.
        /// The new modifier hides the base method.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* name = global::Module1.gy((global::vtkObjectBase*) native_this);
            global::System.IntPtr __ret = new global::System.IntPtr(name);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
        }
        
        /// <summary>
        /// Wraps the pointer from Module1.iz in a new mapper wrapper with bConst false; each call
        /// gives a separate managed object.
        /// </summary>
        public new unsafe vtkFixedPointVolumeRayCastMapper NewInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastMapper* __ret = global::Module1.iz(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastMapper(__result0, false);
        }
        
        /// <summary>
        /// Static: o's pointer passes Module1.hg, which must not yield null, and then Module1.ig,
        /// whose result is wrapped with bConst false. A null o throws NullReferenceException at
        /// GetNativePointer before any native call.
        /// </summary>
        public static new unsafe vtkFixedPointVolumeRayCastMapper SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = ((vtkObjectBase) o).GetNativePointer();
            global::vtkObject* arg0 = global::Module1.hg((global::vtkObjectBase*) objectPointer.ToPointer());
            if (arg0 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastMapper* __ret = global::Module1.ig((global::vtkObjectBase*) arg0);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastMapper(__result0, false);
        }
        
        /// <summary>
        /// num goes to Module1.jd unchanged; this layer applies no range check, so zero, negative
        /// or very large counts reach the native side as given.
        /// </summary>
        public unsafe void SetNumberOfThreads(int num)
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jd(native_this, num);
        }
        
        /// <summary>
        /// Returns Module1.je's int unchanged, so the value comes from the native object rather
        /// than from anything recorded by SetNumberOfThreads.
        /// </summary>
        public unsafe int GetNumberOfThreads()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.je(native_this);
        }
        
        /// <summary>
        /// Converts ren, then vol, then m_instance, so a null renderer is reported before a null
        /// volume. The three native pointers and desiredTime then go to Module1.jf, whose float
        /// result is returned unchanged.
        /// </summary>
        public unsafe float ComputeRequiredImageSampleDistance(float desiredTime, vtkRenderer ren, vtkVolume vol)
        {
            global::System.IntPtr renPointer = ((vtkObjectBase) ren).GetNativePointer();
            global::vtkRenderer* arg1 = global::Module1.hk((global::vtkObjectBase*) renPointer.ToPointer());
            if (arg1 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr volPointer = ((vtkObjectBase) vol).GetNativePointer();
            global::vtkVolume* arg2 = global::Module1.hj((global::vtkObjectBase*) volPointer.ToPointer());
            if (arg2 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            float __ret = global::Module1.jf(native_this, desiredTime, arg1, arg2);
            return __ret;
        }
        
        /// <summary>
        /// Like the three-argument form but without a volume: Module1.jf receives only the mapper,
        /// desiredTime and the renderer.
        /// </summary>
        public unsafe float ComputeRequiredImageSampleDistance(float desiredTime, vtkRenderer ren)
        {
            global::System.IntPtr renPointer = ((vtkObjectBase) ren).GetNativePointer();
            global::vtkRenderer* arg1 = global::Module1.hk((global::vtkObjectBase*) renPointer.ToPointer());
            if (arg1 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            float __ret = global::Module1.jf(native_this, desiredTime, arg1);
            return __ret;
        }
        
        /// <summary>
        /// Wraps the vtkVolume pointer from Module1.ja in a new vtkVolume with bConst false. Each
        /// call makes a distinct managed wrapper, so two calls are not reference-equal even when
        /// they wrap the same native volume.
        /// </summary>
        public unsafe vtkVolume GetVolume()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkVolume* __ret = global::Module1.ja(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkVolume(__result0, false);
        }
        
        /// <summary>
        /// Checks vol before the mapper, then passes both to Module1.jh; nothing is returned and
        /// the managed object records nothing.
        /// </summary>
        public unsafe void InitializeRayInfo(vtkVolume vol)
        {
            global::System.IntPtr volPointer = ((vtkObjectBase) vol).GetNativePointer();
            global::vtkVolume* arg0 = global::Module1.hj((global::vtkObjectBase*) volPointer.ToPointer());
            if (arg0 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jh(native_this, arg0);
        }
        
        /// <summary>
        /// The result is an int, not a bool, returned exactly as Module1.ji gives it.
        /// </summary>
        public unsafe int ShouldUseNearestNeighborInterpolation(vtkVolume vol)
        {
            global::System.IntPtr volPointer = ((vtkObjectBase) vol).GetNativePointer();
            global::vtkVolume* arg0 = global::Module1.hj((global::vtkObjectBase*) volPointer.ToPointer());
            if (arg0 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.ji(native_this, arg0);
        }
        
        /// <summary>
        /// The managed parameter is named arg0 and its converted form arg1; Module1.jj receives the
        /// mapper pointer first and the image pointer second.
        /// </summary>
        public unsafe void SetRayCastImage(vtkFixedPointRayCastImage arg0)
        {
            global::System.IntPtr imagePointer = ((vtkObjectBase) arg0).GetNativePointer();
            global::vtkFixedPointRayCastImage* arg1 = global::Module1.hq((global::vtkObjectBase*) imagePointer.ToPointer());
            if (arg1 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jj(native_this, arg1);
        }
        
        /// <summary>
        /// Managed arg0 and arg1 become native arg2 and arg3; Module1.jl takes the mapper, renderer
        /// and volume in that order.
        /// </summary>
        public unsafe void PerVolumeInitialization(vtkRenderer arg0, vtkVolume arg1)
        {
            global::System.IntPtr renPointer = ((vtkObjectBase) arg0).GetNativePointer();
            global::vtkRenderer* arg2 = global::Module1.hk((global::vtkObjectBase*) renPointer.ToPointer());
            if (arg2 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr volPointer = ((vtkObjectBase) arg1).GetNativePointer();
            global::vtkVolume* arg3 = global::Module1.hj((global::vtkObjectBase*) volPointer.ToPointer());
            if (arg3 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jl(native_this, arg2, arg3);
        }
        
        /// <summary>
        /// The int arg2 is not converted and goes last to Module1.jm, after the renderer (native
        /// arg3) and the volume (native arg4), so native positions do not match the managed names.
        /// For example, a call with (ren, vol, 2) sends (mapper, ren, vol, 2).
        /// </summary>
        public unsafe void PerSubVolumeInitialization(vtkRenderer arg0, vtkVolume arg1, int arg2)
        {
            global::System.IntPtr renPointer = ((vtkObjectBase) arg0).GetNativePointer();
            global::vtkRenderer* arg3 = global::Module1.hk((global::vtkObjectBase*) renPointer.ToPointer());
            if (arg3 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr volPointer = ((vtkObjectBase) arg1).GetNativePointer();
            global::vtkVolume* arg4 = global::Module1.hj((global::vtkObjectBase*) volPointer.ToPointer());
            if (arg4 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jm(native_this, arg3, arg4, arg2);
        }
        
        /// <summary>
        /// Checks m_instance and calls Module1.jn with the mapper pointer alone; no renderer or
        /// volume is passed.
        /// </summary>
        public unsafe void RenderSubVolume()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jn(native_this);
        }
        
        /// <summary>
        /// Converts the renderer, then the volume, then the mapper, and calls Module1.jo with them
        /// in that order. A null managed argument throws NullReferenceException at GetNativePointer
        /// before any native call.
        /// </summary>
        public unsafe void DisplayRenderedImage(vtkRenderer arg0, vtkVolume arg1)
        {
            global::System.IntPtr renPointer = ((vtkObjectBase) arg0).GetNativePointer();
            global::vtkRenderer* arg2 = global::Module1.hk((global::vtkObjectBase*) renPointer.ToPointer());
            if (arg2 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr volPointer = ((vtkObjectBase) arg1).GetNativePointer();
            global::vtkVolume* arg3 = global::Module1.hj((global::vtkObjectBase*) volPointer.ToPointer());
            if (arg3 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jo(native_this, arg2, arg3);
        }
        
        /// <summary>
        /// Forwards to Module1.jp with only the mapper pointer; the wrapper adds no flag or locking
        /// of its own.
        /// </summary>
        public unsafe void AbortRender()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.jp(native_this);
        }
        
        /// <summary>
        /// One-argument form: Module1.jb receives the mapper and renderer only, and its float is
        /// returned unchanged.
        /// </summary>
        public unsafe float GetEstimatedRenderTime(vtkRenderer ren)
        {
            global::System.IntPtr renPointer = ((vtkObjectBase) ren).GetNativePointer();
            global::vtkRenderer* arg1 = global::Module1.hk((global::vtkObjectBase*) renPointer.ToPointer());
            if (arg1 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            float __ret = global::Module1.jb(native_this, arg1);
            return __ret;
        }
        
        /// <summary>
        /// Two-argument form: the volume becomes a third native argument to Module1.jb, and ren is
        /// checked before vol, both before the mapper.
        /// </summary>
        public unsafe float GetEstimatedRenderTime(vtkRenderer ren, vtkVolume vol)
        {
            global::System.IntPtr renPointer = ((vtkObjectBase) ren).GetNativePointer();
            global::vtkRenderer* arg1 = global::Module1.hk((global::vtkObjectBase*) renPointer.ToPointer());
            if (arg1 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr volPointer = ((vtkObjectBase) vol).GetNativePointer();
            global::vtkVolume* arg2 = global::Module1.hj((global::vtkObjectBase*) volPointer.ToPointer());
            if (arg2 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMapper* native_this = global::Module1.ig((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            float __ret = global::Module1.jb(native_this, arg1, arg2);
            return __ret;
        }
        
        /// <summary>
        /// After base(false), Module1.jc creates the native mapper and SetNativePointer stores it.
        /// If either throws, constructed stays false, so the finally block disposes this wrapper
        /// before the exception leaves the constructor.
        /// </summary>
        public unsafe vtkFixedPointVolumeRayCastMapper() : 
                base(false)
        {
            bool constructed = false;
            try
            {
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.jc());
                base.SetNativePointer(native);
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base constructor and allocates nothing native.
        /// </summary>
        public vtkFixedPointVolumeRayCastMapper(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Adopts an existing native pointer; GetVolume-style results and SafeDownCast come through
        /// here with bConst false.
        /// </summary>
        public vtkFixedPointVolumeRayCastMapper(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
#pragma warning restore 1591
