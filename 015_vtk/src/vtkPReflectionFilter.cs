/*
 * Gives managed code a vtkReflectionFilter subclass backed by a native vtkPReflectionFilter
 * object, calling into Module1 for its operations. The parameterless constructor creates the
 * native object through Module1.sn and records the pointer. Its public instance methods read that
 * pointer from m_instance, run it through Module1.sl and throw ApplicationException on null.
 * SetController adds one step to that pattern: it checks the controller's own pointer before this
 * one, then passes both to Module1.so. Results from native code are wrapped with the (IntPtr,
 * bool) constructor, and disposal is handled by the base class.
 */
namespace vtk
{
    
    
    public class vtkPReflectionFilter : vtkReflectionFilter
    {
        public unsafe string GetClassName()
        {
            global::vtkPReflectionFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sl(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            // PtrToStringAnsi returns null for a zero pointer and otherwise copies up to the first
            // zero byte.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkPReflectionFilter NewInstance()
        {
            global::vtkPReflectionFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sl(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPReflectionFilter* __ret0 = global::Module1.sm((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPReflectionFilter(__result0, false);
        }
        
        public static unsafe vtkPReflectionFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            // A null o throws NullReferenceException here. Otherwise the pointer goes through
            // Module1.hu, is checked, and then goes through Module1.sl before wrapping.
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPReflectionFilter* __ret0 = global::Module1.sl(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPReflectionFilter(__result0, false);
        }
        
        /// <summary>
        /// The argument is validated before this instance. A null arg0 throws
        /// NullReferenceException at GetNativePointer, and a null result from Module1.iu throws
        /// ApplicationException; both happen before m_instance is read and before Module1.so runs.
        /// Module1.so receives the two pointers only when both checks pass.
        /// </summary>
        public unsafe void SetController(vtkMultiProcessController arg0)
        {
            global::vtkPReflectionFilter* @__ret;
            global::vtkMultiProcessController* __ret0;
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(arg0)).GetNativePointer();
            __ret0 = global::Module1.iu(((global::vtkObjectBase*)(__ptro0)));
            if (((__ret0 == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sl(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.so((@__ret), (__ret0));
        }
        
        public unsafe vtkPReflectionFilter() : 
                base(false)
        {
            // Marks whether Module1.sn and SetNativePointer both completed. If either throws, the
            // finally block disposes this wrapper and the exception continues to the caller.
            bool __allocSuccess = false;
            try
            {
                global::vtkPReflectionFilter* __ret = global::Module1.sn();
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
        
        public vtkPReflectionFilter([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a native pointer without allocating. NewInstance and SafeDownCast reach this with
        /// bConst false.
        /// </summary>
        public vtkPReflectionFilter(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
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
