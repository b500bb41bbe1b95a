/*
 * Wraps a native vtkPProbeFilter object so managed code can use it as a
 * vtkCompositeDataProbeFilter, forwarding its operations to Module1 functions. The parameterless
 * constructor obtains the native object from Module1.rt and keeps its pointer. GetClassName and
 * NewInstance check that stored pointer through Module1.rr and throw ApplicationException when the
 * result is null. SafeDownCast converts any vtkObject wrapper, and Dispose passes its flag
 * straight to the base class.
 */
namespace vtk
{
    
    
    public class vtkPProbeFilter : vtkCompositeDataProbeFilter
    {
        public unsafe string GetClassName()
        {
            global::vtkPProbeFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            // Each instance method repeats this check on every call rather than caching the
            // result, so it reflects whatever pointer m_instance holds at that moment.
            @__ret = global::Module1.rr(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkPProbeFilter NewInstance()
        {
            global::vtkPProbeFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.rr(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPProbeFilter* __ret0 = global::Module1.rs((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            // The result is wrapped with bConst false through the pointer constructor, so it
            // becomes a managed wrapper separate from this one.
            return new vtkPProbeFilter(__result0, false);
        }
        
        public static unsafe vtkPProbeFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            // The pointer is checked in two steps: Module1.hu first, whose null result throws,
            // then Module1.rr on that result before wrapping.
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPProbeFilter* __ret0 = global::Module1.rr(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPProbeFilter(__result0, false);
        }
        
        public unsafe vtkPProbeFilter() : 
                base(false)
        {
            bool __allocSuccess = false;
            try
            {
                global::vtkPProbeFilter* __ret = global::Module1.rt();
                global::System.IntPtr __result0;
                __result0 = new global::System.IntPtr(__ret);
                this.SetNativePointer(__result0);
                __allocSuccess = true;
            }
            finally
            {
                // Dispose(true) here releases the half-built wrapper when creation failed. The
                // original exception keeps propagating after the finally block finishes.
                if ((__allocSuccess == false))
                {
                    this.Dispose(true);
                }
            }
        }
        
        public vtkPProbeFilter([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkPProbeFilter(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void Cleanup()
        {
        }
        
        /// <summary>
        /// Both branches forward the disposing flag unchanged. In the true branch the base call
        /// sits in finally, so it runs even if the try block throws.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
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
                base.Dispose(false);
            }
        }
    }
}
