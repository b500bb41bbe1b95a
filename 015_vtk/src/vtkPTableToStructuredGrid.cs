/*
 * Lets managed code use a native vtkPTableToStructuredGrid object as a vtkTableToStructuredGrid
 * subclass, with its operations going through Module1 functions. The parameterless constructor
 * creates the object via Module1.sy and records its pointer. Later calls take m_instance, pass it
 * through Module1.sw and throw ApplicationException on null. SetController also checks the
 * incoming controller's pointer with Module1.iu before checking this instance, and only then calls
 * Module1.sz with both. SafeDownCast and NewInstance wrap native results through the (IntPtr,
 * bool) constructor, and Dispose passes through to the base class.
 */
namespace vtk
{
    
    
    public class vtkPTableToStructuredGrid : vtkTableToStructuredGrid
    {
        public unsafe string GetClassName()
        {
            global::vtkPTableToStructuredGrid* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sw(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            // Converts the pointer from Module1.ie with PtrToStringAnsi, which gives null for a
            // zero pointer and a copied managed string otherwise.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkPTableToStructuredGrid NewInstance()
        {
            global::vtkPTableToStructuredGrid* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sw(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // This instance's pointer must pass the Module1.sw check first. Only then does
            // Module1.sx produce the pointer that gets wrapped.
            global::vtkPTableToStructuredGrid* __ret0 = global::Module1.sx((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPTableToStructuredGrid(__result0, false);
        }
        
        public static unsafe vtkPTableToStructuredGrid SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPTableToStructuredGrid* __ret0 = global::Module1.sw(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkPTableToStructuredGrid(__result0, false);
        }
        
        /// <summary>
        /// The checks run on the argument first. A null arg0 throws NullReferenceException, and a
        /// null from Module1.iu throws ApplicationException, both before m_instance is read.
        /// Module1.sz is called only after the controller and this instance both pass their checks,
        /// so a rejected controller never reaches it.
        /// </summary>
        public unsafe void SetController(vtkMultiProcessController arg0)
        {
            global::vtkPTableToStructuredGrid* @__ret;
            global::vtkMultiProcessController* __ret0;
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(arg0)).GetNativePointer();
            __ret0 = global::Module1.iu(((global::vtkObjectBase*)(__ptro0)));
            if (((__ret0 == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sw(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.sz((@__ret), (__ret0));
        }
        
        public unsafe vtkPTableToStructuredGrid() : 
                base(false)
        {
            // Stays false until SetNativePointer returns. Any exception before that makes the
            // finally block call Dispose(true), and the exception then continues to the caller.
            bool __allocSuccess = false;
            try
            {
                global::vtkPTableToStructuredGrid* __ret = global::Module1.sy();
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
        
        public vtkPTableToStructuredGrid([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native pointer without allocating. NewInstance and SafeDownCast use it
        /// with bConst false.
        /// </summary>
        public vtkPTableToStructuredGrid(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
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
