/*
 * Presents a native shading helper as a managed subclass of vtkFixedPointVolumeRayCastHelper with
 * three operations: reading its class name, making another instance, and converting a vtkObject to
 * this type. Each of these first passes a native pointer through Module1.ip or Module1.hg and
 * throws ApplicationException on a null result. Only then does it call Module1.gy or Module1.iq.
 * Returned objects are new managed wrappers that share the native pointer, created with bConst
 * false.
 */
#pragma warning disable 1591

namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkFixedPointVolumeRayCastCompositeShadeHelper : vtkFixedPointVolumeRayCastHelper
    {
        
        /// <summary>
        /// The char pointer from Module1.gy is copied by Marshal.PtrToStringAnsi into a managed
        /// string ending at the first zero byte; a null pointer yields null. The new modifier means
        /// a reference typed as the base class calls the base method instead.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastCompositeShadeHelper* native_this = global::Module1.ip((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* name = global::Module1.gy((global::vtkObjectBase*) native_this);
            global::System.IntPtr __ret = new global::System.IntPtr(name);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
        }
        
        /// <summary>
        /// Module1.iq receives the checked pointer, and whatever pointer it returns is wrapped in a
        /// new managed object with bConst false.
        /// </summary>
        public new unsafe vtkFixedPointVolumeRayCastCompositeShadeHelper NewInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastCompositeShadeHelper* native_this = global::Module1.ip((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastCompositeShadeHelper* __ret = global::Module1.iq(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastCompositeShadeHelper(__result0, false);
        }
        
        /// <summary>
        /// Static: reads o's native pointer, checks the Module1.hg result for null, and then wraps
        /// the Module1.ip result with bConst false. A null o fails earlier, with
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static new unsafe vtkFixedPointVolumeRayCastCompositeShadeHelper SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = ((vtkObjectBase) o).GetNativePointer();
            global::vtkObject* arg0 = global::Module1.hg((global::vtkObjectBase*) objectPointer.ToPointer());
            if (arg0 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastCompositeShadeHelper* __ret = global::Module1.ip((global::vtkObjectBase*) arg0);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastCompositeShadeHelper(__result0, false);
        }
        
        /// <summary>
        /// Calls base(false), then builds the native object through Module1.ir and stores its
        /// pointer. If ir or SetNativePointer throws, constructed stays false and the finally block
        /// disposes this wrapper; the exception is not swallowed.
        /// </summary>
        public unsafe vtkFixedPointVolumeRayCastCompositeShadeHelper() : 
                base(false)
        {
            bool constructed = false;
            try
            {
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.ir());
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
        /// Only forwards donothing to the base; nothing native is allocated here.
        /// </summary>
        public vtkFixedPointVolumeRayCastCompositeShadeHelper(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a pointer the caller already holds, passing it and bConst to the base constructor.
        /// </summary>
        public vtkFixedPointVolumeRayCastCompositeShadeHelper(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
#pragma warning restore 1591
