/*
 * Wraps a native helper object in a managed class derived from vtkFixedPointVolumeRayCastHelper,
 * and exposes its class name, a fresh instance and a conversion from any vtkObject. Each method
 * takes a native pointer, from m_instance or from the argument, and runs it through a Module1
 * routine. If that yields null, the method throws ApplicationException before making any further
 * native call. Results come back either as a managed string or as a new wrapper built around the
 * returned pointer. Warning 1591, about public members without XML comments, is off for the file
 * and restored after it.
 */
#pragma warning disable 1591

namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkFixedPointVolumeRayCastCompositeGOShadeHelper : vtkFixedPointVolumeRayCastHelper
    {
        
        /// <summary>
        /// Passes the checked pointer to Module1.gy and copies the char pointer it returns into a
        /// managed string with Marshal.PtrToStringAnsi, which reads up to the first zero byte; a
        /// null pointer from gy gives a null string. Because of the new modifier, which method runs
        /// depends on the static type of the reference.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastCompositeGOShadeHelper* native_this = global::Module1.ii((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* name = global::Module1.gy((global::vtkObjectBase*) native_this);
            global::System.IntPtr __ret = new global::System.IntPtr(name);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
        }
        
        /// <summary>
        /// Hands the checked pointer to Module1.ij and wraps the pointer it returns, as is, in a
        /// new managed wrapper with bConst false.
        /// </summary>
        public new unsafe vtkFixedPointVolumeRayCastCompositeGOShadeHelper NewInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastCompositeGOShadeHelper* native_this = global::Module1.ii((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastCompositeGOShadeHelper* __ret = global::Module1.ij(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastCompositeGOShadeHelper(__result0, false);
        }
        
        /// <summary>
        /// Static: takes the native pointer of o through GetNativePointer, runs it through
        /// Module1.hg and then Module1.ii, and wraps the final pointer with bConst false. A null o
        /// throws NullReferenceException at the GetNativePointer call; a null from hg throws
        /// ApplicationException.
        /// </summary>
        public static new unsafe vtkFixedPointVolumeRayCastCompositeGOShadeHelper SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = ((vtkObjectBase) o).GetNativePointer();
            global::vtkObject* arg0 = global::Module1.hg((global::vtkObjectBase*) objectPointer.ToPointer());
            if (arg0 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastCompositeGOShadeHelper* __ret = global::Module1.ii((global::vtkObjectBase*) arg0);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastCompositeGOShadeHelper(__result0, false);
        }
        
        /// <summary>
        /// After the base constructor runs with false, creates a native object through Module1.ik
        /// and stores its pointer with SetNativePointer. The constructed flag lets the finally
        /// block dispose the half-built wrapper when ik or SetNativePointer throws; the exception
        /// still reaches the caller.
        /// </summary>
        public unsafe vtkFixedPointVolumeRayCastCompositeGOShadeHelper() : 
                base(false)
        {
            bool constructed = false;
            try
            {
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.ik());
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
        /// Passes donothing straight to the base constructor; no native object is created here.
        /// </summary>
        public vtkFixedPointVolumeRayCastCompositeGOShadeHelper(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native pointer, handing it and bConst to the base constructor;
        /// NewInstance and SafeDownCast use this form with bConst false.
        /// </summary>
        public vtkFixedPointVolumeRayCastCompositeGOShadeHelper(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
#pragma warning restore 1591
