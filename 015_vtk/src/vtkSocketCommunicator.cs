/*
 * Connects managed code to a native vtkSocketCommunicator object, presented as a vtkCommunicator
 * subclass, with its methods forwarded to Module1 functions. The parameterless constructor creates
 * the object through Module1.th and stores its pointer. Each public instance method reads
 * m_instance, sends it through Module1.td and throws ApplicationException on a null result before
 * making its own native call. SetSocket checks the vtkClientSocket argument's pointer first, and
 * the handshake and connection queries return native int results unchanged. GetVersion is static
 * and needs no instance.
 */
namespace vtk
{
    
    
    public class vtkSocketCommunicator : vtkCommunicator
    {
        public unsafe string GetClassName()
        {
            global::vtkSocketCommunicator* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.td(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __result0;
            sbyte* __ret0 = global::Module1.ie(((global::vtkObjectBase*)(@__ret)));
            __result0 = new global::System.IntPtr(__ret0);
            // Returns a managed copy of the native name, or null if Module1.ie gives a zero
            // pointer.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
        }
        
        public unsafe vtkSocketCommunicator NewInstance()
        {
            global::vtkSocketCommunicator* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.td(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSocketCommunicator* __ret0 = global::Module1.te((@__ret));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            // Wraps the pointer from Module1.te with bConst false, giving a wrapper separate from
            // this one.
            return new vtkSocketCommunicator(__result0, false);
        }
        
        public static unsafe vtkSocketCommunicator SafeDownCast(vtkObject o)
        {
            global::vtkObject* @__ret;
            // A null o throws NullReferenceException here. A non-null one passes through
            // Module1.hu, is checked, then goes through Module1.td before wrapping.
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(o)).GetNativePointer();
            @__ret = global::Module1.hu(((global::vtkObjectBase*)(__ptro0)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSocketCommunicator* __ret0 = global::Module1.td(((global::vtkObjectBase*)(@__ret)));
            global::System.IntPtr __result0;
            __result0 = new global::System.IntPtr(__ret0);
            return new vtkSocketCommunicator(__result0, false);
        }
        
        /// <summary>
        /// Reports the int from Module1.ti as is, without converting it to bool, so callers decide
        /// how to read it.
        /// </summary>
        public unsafe int GetIsConnected()
        {
            global::vtkSocketCommunicator* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.td(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int __ret0 = global::Module1.ti((@__ret));
            return __ret0;
        }
        
        /// <summary>
        /// The argument is checked before this instance. A null arg0 throws NullReferenceException
        /// at GetNativePointer, and a null from Module1.tf throws ApplicationException, both before
        /// m_instance is read. Module1.tj receives the two pointers only after both checks pass.
        /// </summary>
        public unsafe void SetSocket(vtkClientSocket arg0)
        {
            global::vtkSocketCommunicator* @__ret;
            global::vtkClientSocket* __ret0;
            global::System.IntPtr __ptro0 = ((vtkObjectBase)(arg0)).GetNativePointer();
            __ret0 = global::Module1.tf(((global::vtkObjectBase*)(__ptro0)));
            if (((__ret0 == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.td(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.tj((@__ret), (__ret0));
        }
        
        /// <summary>
        /// Returns the int from Module1.tk unchanged. The only exception the wrapper itself raises
        /// is the ApplicationException from the pointer check, so callers must inspect the returned
        /// value.
        /// </summary>
        public unsafe int Handshake()
        {
            global::vtkSocketCommunicator* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.td(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int __ret0 = global::Module1.tk((@__ret));
            return __ret0;
        }
        
        /// <summary>
        /// Follows the same pattern as Handshake but calls Module1.tl. The int result passes
        /// through without interpretation.
        /// </summary>
        public unsafe int ServerSideHandshake()
        {
            global::vtkSocketCommunicator* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.td(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int __ret0 = global::Module1.tl((@__ret));
            return __ret0;
        }
        
        /// <summary>
        /// Calls Module1.tm after the pointer check and returns its int untouched, so the caller
        /// interprets it.
        /// </summary>
        public unsafe int ClientSideHandshake()
        {
            global::vtkSocketCommunicator* @__ret;
            global::System.IntPtr __ptr = this.m_instance;
            @__ret = global::Module1.td(((global::vtkObjectBase*)(__ptr)));
            if (((@__ret == null)))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int __ret0 = global::Module1.tm((@__ret));
            return __ret0;
        }
        
        /// <summary>
        /// Static, so it reads no m_instance and has no pointer check. It can be called before any
        /// communicator is constructed.
        /// </summary>
        public static int GetVersion()
        {
            return global::Module1.tn();
        }
        
        public unsafe vtkSocketCommunicator() : 
                base(false)
        {
            // Stays false until SetNativePointer returns. A throw from Module1.th or
            // SetNativePointer makes the finally block dispose the wrapper, and the exception
            // still reaches the caller.
            bool __allocSuccess = false;
            try
            {
                global::vtkSocketCommunicator* __ret = global::Module1.th();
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
        
        public vtkSocketCommunicator([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native pointer without allocating. NewInstance and SafeDownCast use it
        /// with bConst false.
        /// </summary>
        public vtkSocketCommunicator(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        private void Cleanup()
        {
        }
        
        /// <summary>
        /// Forwards disposing unchanged to the base. The true branch calls it from finally, so it
        /// runs even if the try block throws.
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
