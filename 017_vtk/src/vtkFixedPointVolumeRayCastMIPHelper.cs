/*
 * Wraps a native MIP helper in a managed vtkFixedPointVolumeRayCastHelper subclass, exposing its
 * class name, a new instance and a conversion from vtkObject. GetClassName and NewInstance run
 * m_instance through Module1.iw and throw ApplicationException on null. SafeDownCast throws only
 * when its first step, Module1.hg, yields null; a null from Module1.iw returns null instead.
 * Returned objects are fresh wrappers created with bConst false.
 */
#pragma warning disable 1591

namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkFixedPointVolumeRayCastMIPHelper : vtkFixedPointVolumeRayCastHelper
    {
        
        /// <summary>
        /// Module1.gy's char pointer is copied into a managed string by Marshal.PtrToStringAnsi,
        /// stopping at the first zero byte; a null pointer gives null. The new modifier hides the
        /// base method.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMIPHelper* native_this = global::Module1.iw((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* name = global::Module1.gy((global::vtkObjectBase*) native_this);
            global::System.IntPtr __ret = new global::System.IntPtr(name);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
        }
        
        /// <summary>
        /// Wraps the pointer from Module1.ix, unchanged, in a new managed object with bConst false.
        /// </summary>
        public new unsafe vtkFixedPointVolumeRayCastMIPHelper NewInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastMIPHelper* native_this = global::Module1.iw((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastMIPHelper* __ret = global::Module1.ix(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastMIPHelper(__result0, false);
        }
        
        /// <summary>
        /// Static: a null o throws NullReferenceException at GetNativePointer, and a null from
        /// Module1.hg throws ApplicationException. A null from Module1.iw instead makes the method
        /// return null, so callers can test the result rather than catch an exception.
        /// </summary>
        public static new unsafe vtkFixedPointVolumeRayCastMIPHelper SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = ((vtkObjectBase) o).GetNativePointer();
            global::vtkObject* arg0 = global::Module1.hg((global::vtkObjectBase*) objectPointer.ToPointer());
            if (arg0 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastMIPHelper* __ret = global::Module1.iw((global::vtkObjectBase*) arg0);
            if (__ret == null)
            {
                return null;
            }
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastMIPHelper(__result0, false);
        }
        
        /// <summary>
        /// Creates the native object with Module1.iy after base(false) and stores its pointer. The
        /// constructed flag stays false if iy or SetNativePointer throws, and the finally block
        /// then disposes this wrapper while the exception propagates.
        /// </summary>
        public unsafe vtkFixedPointVolumeRayCastMIPHelper() : 
                base(false)
        {
            bool constructed = false;
            try
            {
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.iy());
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
        /// Hands donothing to the base constructor; no native object is made.
        /// </summary>
        public vtkFixedPointVolumeRayCastMIPHelper(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Takes an existing native pointer and bConst and passes both to the base constructor.
        /// </summary>
        public vtkFixedPointVolumeRayCastMIPHelper(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
#pragma warning restore 1591
