/*
 * Presents a native vtkRectilinearGridOutlineFilter object to managed code as a
 * vtkPolyDataAlgorithm subclass, reaching it through Module1 functions. Creation in the
 * parameterless constructor goes through Module1.tc and SetNativePointer. GetClassName and
 * NewInstance then read m_instance, pass it through Module1.ta and throw ApplicationException on
 * null. SafeDownCast accepts any vtkObject wrapper, native results are wrapped by the (IntPtr,
 * bool) constructor with bConst false, and Dispose defers to the base class.
 */
namespace vtk
{
    
    
    public class vtkRectilinearGridOutlineFilter : vtkPolyDataAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkRectilinearGridOutlineFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.ta(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            // PtrToStringAnsi copies up to the first zero byte into a new managed string and
            // returns null for a zero pointer.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkRectilinearGridOutlineFilter NewInstance()
        {
            global::vtkRectilinearGridOutlineFilter* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.ta(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkRectilinearGridOutlineFilter* __ret0 = global::Module1.tb((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            // The new wrapper is separate from this one; it is built around the pointer returned
            // by Module1.tb, with bConst false.
            return new vtkRectilinearGridOutlineFilter(__result0, false);
        }
        
        public static unsafe vtkRectilinearGridOutlineFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            // A null o throws NullReferenceException here. A null result from Module1.hu throws
            // ApplicationException before Module1.ta runs.
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkRectilinearGridOutlineFilter* __ret0 = global::Module1.ta(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkRectilinearGridOutlineFilter(__result0, false);
        }
        
        public unsafe vtkRectilinearGridOutlineFilter() : 
                base(false)
        {
            // If Module1.tc or SetNativePointer throws, this flag stays false and the finally
            // block disposes the wrapper. The exception still propagates.
            bool __allocSuccess = false;
            try
            {
                global::vtkRectilinearGridOutlineFilter* __ret = global::Module1.tc();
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
        
        /// <summary>
        /// Passes donothing to the base constructor and, unlike the parameterless constructor,
        /// creates no native object here.
        /// </summary>
        public vtkRectilinearGridOutlineFilter([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkRectilinearGridOutlineFilter(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void Cleanup()
        {
        }
        
        /// <summary>
        /// Both branches forward disposing unchanged. The true branch calls base.Dispose from
        /// finally, so it runs even if the try block throws.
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
