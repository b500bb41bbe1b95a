/*
 * Gives managed access to a native helper object under vtkFixedPointVolumeRayCastHelper, offering
 * its class name, a new instance and a conversion from a vtkObject. Each method turns a native
 * pointer into the class's pointer type through Module1.il, and throws ApplicationException when
 * the result is null. Only after that check does the method call the next native routine. Object
 * results are returned as fresh wrappers around the native pointer, and strings are copied into
 * managed memory.
 */
#pragma warning disable 1591

namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkFixedPointVolumeRayCastCompositeHelper : vtkFixedPointVolumeRayCastHelper
    {
        
        /// <summary>
        /// Module1.gy returns a char pointer for the checked object; Marshal.PtrToStringAnsi copies
        /// it up to the first zero byte into a new managed string, or returns null for a null
        /// pointer. The new modifier hides the base method rather than overriding it.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastCompositeHelper* native_this = global::Module1.il((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* name = global::Module1.gy((global::vtkObjectBase*) native_this);
            global::System.IntPtr __ret = new global::System.IntPtr(name);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
        }
        
        /// <summary>
        /// The pointer from Module1.im is wrapped as is in a new
        /// vtkFixedPointVolumeRayCastCompositeHelper with bConst false, so each call yields a
        /// separate managed object.
        /// </summary>
        public new unsafe vtkFixedPointVolumeRayCastCompositeHelper NewInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkFixedPointVolumeRayCastCompositeHelper* native_this = global::Module1.il((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastCompositeHelper* __ret = global::Module1.im(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastCompositeHelper(__result0, false);
        }
        
        /// <summary>
        /// Static conversion: o's native pointer goes through Module1.hg, a null result there
        /// throws ApplicationException, and then Module1.il's result is wrapped with bConst false.
        /// Passing a null o throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static new unsafe vtkFixedPointVolumeRayCastCompositeHelper SafeDownCast(vtkObject o)
        {
            global::System.IntPtr objectPointer = ((vtkObjectBase) o).GetNativePointer();
            global::vtkObject* arg0 = global::Module1.hg((global::vtkObjectBase*) objectPointer.ToPointer());
            if (arg0 == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkFixedPointVolumeRayCastCompositeHelper* __ret = global::Module1.il((global::vtkObjectBase*) arg0);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkFixedPointVolumeRayCastCompositeHelper(__result0, false);
        }
        
        /// <summary>
        /// Module1.io supplies the new native object, whose pointer SetNativePointer stores. If
        /// either step throws, constructed is still false, so the finally block calls Dispose(true)
        /// on the partial wrapper before the exception propagates.
        /// </summary>
        public unsafe vtkFixedPointVolumeRayCastCompositeHelper() : 
                base(false)
        {
            bool constructed = false;
            try
            {
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.io());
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
        /// Forwards donothing to the base constructor and creates no native object.
        /// </summary>
        public vtkFixedPointVolumeRayCastCompositeHelper(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Adopts an existing native pointer by passing it and bConst to the base constructor
        /// unchanged.
        /// </summary>
        public vtkFixedPointVolumeRayCastCompositeHelper(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
#pragma warning restore 1591
