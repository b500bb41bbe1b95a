/*
 * Exposes integer queries on a native helper object, all through one shared pattern. Each instance
 * method converts m_instance through Module1.aqa and throws ApplicationException if that yields
 * zero. It then returns the int from the matching native call without changing it. Two static
 * methods return information keys without needing any helper instance. The default constructor
 * sets up its native pointer in the same guarded way as the other wrappers.
 */
namespace vtk
{

    using System;
    using System.Runtime.InteropServices;
    
     public  class vtkDistributedGraphHelper : vtk.vtkObject
    {
        
          public unsafe string GetClassName()
        {
            global::vtkDistributedGraphHelper* __cil__ret0;
            System.IntPtr __cil__result1;
            sbyte* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            // Every instance method in this class repeats this step. A zero from Module1.aqa ends
            // the call with an exception, so the native queries below never receive a null
            // pointer.
            __cil__ret0 = Module1.aqa((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.vo((global::vtkObjectBase*)__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__cil__result1);
        }
        
         public unsafe vtkDistributedGraphHelper NewInstance()
        {
            global::vtkDistributedGraphHelper* __cil__ret0;
            System.IntPtr __cil__result1;
            global::vtkDistributedGraphHelper* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aqa((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.aqb(__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            // Wraps the pointer from Module1.aqb with bConst false in a new managed object on each
            // call.
            return new vtk.vtkDistributedGraphHelper(__cil__result1, false);
        }
        
         public unsafe int GetVertexOwner(int v)
        {
            global::vtkDistributedGraphHelper* __cil__ret0;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aqa((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The int from Module1.aqc is returned as is; managed code neither checks v nor maps
            // any result values.
            return Module1.aqc(__cil__ret0, v);
        }
        
         public unsafe int GetVertexIndex(int v)
        {
            global::vtkDistributedGraphHelper* __cil__ret0;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aqa((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // v reaches Module1.aqd unchanged, and whatever it returns is passed back to the
            // caller directly.
            return Module1.aqd(__cil__ret0, v);
        }
        
         public unsafe int GetEdgeOwner(int e_id)
        {
            global::vtkDistributedGraphHelper* __cil__ret0;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aqa((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // e_id reaches Module1.aqe unchanged, and the result is returned without further
            // checks.
            return Module1.aqe(__cil__ret0, e_id);
        }
        
         public unsafe int GetEdgeIndex(int e_id)
        {
            global::vtkDistributedGraphHelper* __cil__ret0;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aqa((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Same pattern as GetEdgeOwner, using Module1.aqf for the result.
            return Module1.aqf(__cil__ret0, e_id);
        }
        
         public unsafe int MakeDistributedId(int owner, int local)
        {
            global::vtkDistributedGraphHelper* __cil__ret0;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aqa((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The managed side only forwards owner then local, in that order, to Module1.aqg and
            // returns its int; it does no range checks on either value.
            return Module1.aqg(__cil__ret0, owner, local);
        }

        /// <summary>
        /// Static, so it works without any helper instance. Each call wraps the key pointer from
        /// Module1.aqh in a new vtkInformationIntegerKey with bConst false.
        /// </summary>
        public static unsafe vtk.vtkInformationIntegerKey DISTRIBUTEDVERTEXIDS()
        {
            System.IntPtr __cil__result0;
            global::vtkInformationIntegerKey* __cil__ret1 = Module1.aqh();
            __cil__result0 = new System.IntPtr(__cil__ret1);
            return new vtk.vtkInformationIntegerKey(__cil__result0, false);
        }

        /// <summary>
        /// Same pattern as DISTRIBUTEDVERTEXIDS, using the key pointer from Module1.aqi.
        /// </summary>
        public static unsafe vtk.vtkInformationIntegerKey DISTRIBUTEDEDGEIDS()
        {
            System.IntPtr __cil__result0;
            global::vtkInformationIntegerKey* __cil__ret1 = Module1.aqi();
            __cil__result0 = new System.IntPtr(__cil__ret1);
            return new vtk.vtkInformationIntegerKey(__cil__result0, false);
        }
        
          public unsafe vtkDistributedGraphHelper() : 
                base(false)
        {
            // The flag is set only once the native pointer is stored. Any exception before that
            // leaves it false, and the finally block then calls Dispose(true) before rethrowing.
            bool __cil__dispose = false;
            try
            {
                System.IntPtr __cil__temp = new System.IntPtr(Module1.vm());
                this.SetNativePointer(__cil__temp);
                __cil__dispose = true;
            }
            finally
            {
                if ((__cil__dispose == false))
                {
                    this.Dispose(true);
                }
            }
        }
        
         public vtkDistributedGraphHelper([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        public vtkDistributedGraphHelper(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Forwards the flag unchanged to the Dispose of the vtkObject base class in both branches.
        /// </summary>
        protected  override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool a)
        {
            if ((a == false))
            {
                base.Dispose(false);
            }
            else
            {
                base.Dispose(true);
            }
        }
    }
}
