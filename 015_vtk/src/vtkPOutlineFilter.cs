/*
 * Drives a native vtkPOutlineFilter object from managed code as a subclass of
 * vtkPolyDataAlgorithm, calling Module1 functions for its native work. The parameterless
 * constructor creates the native object and records its pointer with SetNativePointer.
 * GetClassName and NewInstance later read that pointer from m_instance, pass it through Module1.rl
 * and throw ApplicationException on a null result before doing their own work. NewInstance and
 * SafeDownCast wrap the pointers they obtain with the (IntPtr, bool) constructor and bConst false,
 * and Dispose hands release to the base class.
 */
namespace vtk
{
    
    
    public class vtkPOutlineFilter : vtkPolyDataAlgorithm
    {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the native characters up to the first zero byte into a
        /// new managed string. If Module1.ie returns a zero pointer, the method returns null
        /// instead of throwing.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkPOutlineFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.rl(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkPOutlineFilter NewInstance()
        {
            global::vtkPOutlineFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.rl(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The check above runs first, so a wrapper whose pointer fails Module1.rl throws
            // before Module1.rm is ever called.
            global::vtkPOutlineFilter* __ret0 = global::Module1.rm((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPOutlineFilter(__result0, false);
        }
        
        public static unsafe vtkPOutlineFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            // A null o fails here with NullReferenceException, since GetNativePointer is an
            // instance call, and no native code runs in that case.
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPOutlineFilter* __ret0 = global::Module1.rl(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPOutlineFilter(__result0, false);
        }
        
        public unsafe vtkPOutlineFilter() : 
                base(false)
        {
            // Set only after SetNativePointer returns, so a throw from Module1.rn or
            // SetNativePointer leaves it false and the finally block disposes the half-built
            // wrapper. The exception still reaches the caller because finally does not catch it.
            bool __allocSuccess = false;
            try
            {
                global::vtkPOutlineFilter* __ret = global::Module1.rn();
                global::System.IntPtr __result0;
                __result0 = new global::System.IntPtr(__ret);
                this.SetNativePointer(__result0);
                __allocSuccess = true;
            }
            finally
            {
                if ((__allocSuccess == false))
                {
                    this.Dispose(true);
                }
            }
        }
        
        public vtkPOutlineFilter([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkPOutlineFilter(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void Cleanup()
        {
        }
        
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
