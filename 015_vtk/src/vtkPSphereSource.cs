/*
 * Backs a managed vtkSphereSource subclass with a native vtkPSphereSource object, forwarding its
 * operations through Module1. Construction calls Module1.sr and stores the pointer. GetClassName,
 * NewInstance and GetEstimatedMemorySize then read m_instance, send it through Module1.sp and
 * throw ApplicationException if that yields null, before making their own native call. Wrapped
 * results use the (IntPtr, bool) constructor with bConst false, and Dispose defers to the base
 * class.
 */
namespace vtk
{
    
    
    public class vtkPSphereSource : vtkSphereSource
    {
        public unsafe string GetClassName()
        {
            global::vtkPSphereSource* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sp(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            // The native name is copied into a new managed string, and a zero pointer yields null.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkPSphereSource NewInstance()
        {
            global::vtkPSphereSource* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sp(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.sq receives the already-checked pointer, so a failed check never reaches it.
            global::vtkPSphereSource* __ret0 = global::Module1.sq((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPSphereSource(__result0, false);
        }
        
        public static unsafe vtkPSphereSource SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            // A null o throws NullReferenceException at the GetNativePointer call. A null from
            // Module1.hu throws ApplicationException before Module1.sp is called.
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPSphereSource* __ret0 = global::Module1.sp(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPSphereSource(__result0, false);
        }
        
        /// <summary>
        /// Returns the uint from Module1.ss exactly as received, with no unit conversion or range
        /// check. The only exception the wrapper raises itself is the ApplicationException from the
        /// pointer check.
        /// </summary>
        public unsafe uint GetEstimatedMemorySize()
        {
            global::vtkPSphereSource* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sp(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            uint __ret0 = global::Module1.ss((@__ret));
            return __ret0;
        }
        
        public unsafe vtkPSphereSource() : 
                base(false)
        {
            bool __allocSuccess = false;
            try
            {
                global::vtkPSphereSource* __ret = global::Module1.sr();
                global::System.IntPtr __result0;
                __result0 = new global::System.IntPtr(__ret);
                this.SetNativePointer(__result0);
                __allocSuccess = true;
            }
            finally
            {
                // A throw from Module1.sr or SetNativePointer leaves the flag false, so the
                // wrapper is disposed here before the exception leaves the constructor.
                if ((__allocSuccess == false))
                {
                    this.Dispose(true);
                }
            }
        }
        
        public vtkPSphereSource([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkPSphereSource(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void Cleanup()
        {
        }
        
        /// <summary>
        /// Both branches forward the flag unchanged. Placing base.Dispose(true) in finally
        /// guarantees it runs even if the try block throws.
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
