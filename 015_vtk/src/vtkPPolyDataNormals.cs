/*
 * Exposes a native vtkPPolyDataNormals object to managed code as a subclass of vtkPolyDataNormals,
 * reaching it through Module1 functions. Creation happens in the parameterless constructor, which
 * stores the pointer from Module1.rq. Afterwards the instance methods fetch m_instance, run it
 * through Module1.ro and stop with ApplicationException if that yields null. Pointers that come
 * back from native code are wrapped by the (IntPtr, bool) constructor, and disposal is left to the
 * base class.
 */
namespace vtk
{
    
    
    public class vtkPPolyDataNormals : vtkPolyDataNormals
    {
        public unsafe string GetClassName()
        {
            global::vtkPPolyDataNormals* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.ro(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            // The returned managed string is an independent copy, so it stays valid after the
            // native character buffer changes or goes away. A zero pointer gives null.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkPPolyDataNormals NewInstance()
        {
            global::vtkPPolyDataNormals* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.ro(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPPolyDataNormals* __ret0 = global::Module1.rp((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPPolyDataNormals(__result0, false);
        }
        
        public static unsafe vtkPPolyDataNormals SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            // The argument is cast to vtkObjectBase only to reach GetNativePointer, so any
            // vtkObject wrapper can be passed. A null argument throws NullReferenceException here.
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPPolyDataNormals* __ret0 = global::Module1.ro(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPPolyDataNormals(__result0, false);
        }
        
        public unsafe vtkPPolyDataNormals() : 
                base(false)
        {
            bool __allocSuccess = false;
            try
            {
                global::vtkPPolyDataNormals* __ret = global::Module1.rq();
                global::System.IntPtr __result0;
                __result0 = new global::System.IntPtr(__ret);
                // Registers the new native pointer on this wrapper. The success flag becomes true
                // only after this succeeds, so a failure here also triggers the Dispose(true) in
                // the finally block.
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
        
        public vtkPPolyDataNormals([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a native pointer that already exists, without creating a new object. NewInstance
        /// and SafeDownCast call it with bConst set to false.
        /// </summary>
        public vtkPPolyDataNormals(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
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
