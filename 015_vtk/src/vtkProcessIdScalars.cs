/*
 * Wraps a native vtkProcessIdScalars object so managed code can use it as a vtkDataSetAlgorithm,
 * forwarding its calls to Module1 functions. The parameterless constructor creates the object with
 * Module1.sk and stores its pointer. Each public instance method reads m_instance, passes it
 * through Module1.sf and throws ApplicationException on a null result before making its own call.
 * The scalar mode lives on the native side: the two setters call different native functions and
 * GetScalarMode reads the current value back, so the wrapper keeps no copy of its own.
 */
namespace vtk
{
    
    
    public class vtkProcessIdScalars : vtkDataSetAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkProcessIdScalars* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sf(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            // The characters are copied into a managed string, and a zero pointer from Module1.ie
            // becomes null.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkProcessIdScalars NewInstance()
        {
            global::vtkProcessIdScalars* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sf(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.sg is reached only after the pointer check succeeds, and its result is
            // wrapped with bConst false.
            global::vtkProcessIdScalars* __ret0 = global::Module1.sg((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkProcessIdScalars(__result0, false);
        }
        
        public static unsafe vtkProcessIdScalars SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            // A null o throws NullReferenceException on the GetNativePointer call. Otherwise the
            // result of Module1.hu is checked and then passed through Module1.sf.
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkProcessIdScalars* __ret0 = global::Module1.sf(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkProcessIdScalars(__result0, false);
        }
        
        /// <summary>
        /// Takes no argument because the mode is chosen by which native function is called. Here it
        /// is Module1.sh, while SetScalarModeToPointData calls Module1.si instead.
        /// </summary>
        public unsafe void SetScalarModeToCellData()
        {
            global::vtkProcessIdScalars* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sf(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.sh((@__ret));
        }
        
        public unsafe void SetScalarModeToPointData()
        {
            global::vtkProcessIdScalars* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sf(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.si((@__ret));
        }
        
        /// <summary>
        /// Returns the int from Module1.sj unchanged, and the wrapper defines no names for its
        /// values. Callers compare it against whatever values the native side uses.
        /// </summary>
        public unsafe int GetScalarMode()
        {
            global::vtkProcessIdScalars* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.sf(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int __ret0 = global::Module1.sj((@__ret));
            return __ret0;
        }
        
        public unsafe vtkProcessIdScalars() : 
                base(false)
        {
            // Becomes true only once Module1.sk and SetNativePointer have both returned. After a
            // failed creation the finally block disposes the wrapper and lets the exception
            // continue.
            bool __allocSuccess = false;
            try
            {
                global::vtkProcessIdScalars* __ret = global::Module1.sk();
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
        
        public vtkProcessIdScalars([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkProcessIdScalars(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void Cleanup()
        {
        }
        
        /// <summary>
        /// Forwards the disposing flag to the base class in both branches. The true path calls it
        /// from finally, so it runs even if the try block throws.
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
