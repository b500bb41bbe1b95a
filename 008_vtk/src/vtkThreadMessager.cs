/*
 * Wraps a native thread messager object so that managed code can call it. Each instance method
 * converts the stored m_instance pointer with SwigVtkThreadMessagerUpcast, throws
 * ApplicationException if the result is null, and then forwards to the matching
 * vtkThreadMessagerCSharp entry point. The managed side keeps no state beyond the pointer
 * inherited from vtkObject, so all waiting and waking behaviour comes from the native calls. Which
 * constructor is used decides whether a new native object is allocated, an existing pointer is
 * adopted, or nothing is created.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkThreadMessager : vtkObject {

        public string GetClassName()
        {
            unsafe {
            // Casting m_instance to vtkObjectBase* and upcasting recovers the typed pointer. A
            // null result means the stored pointer cannot serve as this class, so the method stops
            // before any native call is made.
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            sbyte* temp_ret = vtkThreadMessagerCSharp.vtkThreadMessager_GetClassName(native_o);
            IntPtr mret= new IntPtr( temp_ret);
            // PtrToStringAnsi copies the characters up to the first null into a new managed
            // string, and it gives null if the native pointer is zero.
            string ret = Marshal.PtrToStringAnsi(mret);
            return ret;
            }
  
        }

        public vtkThreadMessager NewInstance()
        {
            unsafe {
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            global::vtkThreadMessager* temp_ret = vtkThreadMessagerCSharp.vtkThreadMessager_NewInstance(native_o);
            IntPtr mret= new IntPtr( temp_ret);
            // The returned pointer is handed, with bConst false, to the adopting constructor,
            // which runs no code of its own here.
            vtkThreadMessager ret = new vtkThreadMessager(mret, false);
            return ret;
            }
  
        }

        public static vtkThreadMessager SafeDownCast(vtkObject o)
        {
            unsafe {
            // Unlike the instance methods, this reads the pointer from the argument, so o must be
            // non-null or a NullReferenceException is raised before any native call.
            global::vtkObject* native_o = vtkObjectCSharp.SwigVtkObjectUpcast((global::vtkObjectBase *)o.GetNativePointer());
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            global::vtkThreadMessager* native = vtkObjectCSharp.vtkThreadMessager_SafeDownCast(native_o);
            IntPtr mret = new IntPtr(native);
            vtkThreadMessager ret = new vtkThreadMessager(mret, false);
            return ret;
            }
  
        }

        public void WaitForMessage()
        {
            unsafe {
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // Control comes back only when the native call returns, so the calling thread stays
            // inside native code until that call finishes.
            vtkThreadMessagerCSharp.vtkThreadMessager_WaitForMessage(native_o);
            }
  
        }

        public void SendWakeMessage()
        {
            unsafe {
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            // This passes only the typed pointer. Pairing it with a WaitForMessage on another
            // thread is left to the native object.
            vtkThreadMessagerCSharp.vtkThreadMessager_SendWakeMessage(native_o);
            }
  
        }

        public void EnableWaitForReceiver()
        {
            unsafe {
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            vtkThreadMessagerCSharp.vtkThreadMessager_EnableWaitForReceiver(native_o);
            }
  
        }

        public void DisableWaitForReceiver()
        {
            unsafe {
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            vtkThreadMessagerCSharp.vtkThreadMessager_DisableWaitForReceiver(native_o);
            }
  
        }

        public void WaitForReceiver()
        {
            unsafe {
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            vtkThreadMessagerCSharp.vtkThreadMessager_WaitForReceiver(native_o);
            }
  
        }

        /// <summary>
        /// The Obsolete attribute makes every call site compile with a warning. The body forwards
        /// exactly like the other instance methods.
        /// </summary>
        [System.Obsolete("This method declared deprecated")]
        public void SendMessage()
        {
            unsafe {
            global::vtkThreadMessager* native_o = vtkThreadMessagerCSharp.SwigVtkThreadMessagerUpcast((global::vtkObjectBase *)m_instance);
            if (native_o == null)
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            vtkThreadMessagerCSharp.vtkThreadMessager_SendMessage(native_o);
            }
  
        }

        public vtkThreadMessager() : base(false)
        {
            // success stays false if the native allocation or SetNativePointer throws. The finally
            // block then disposes the partly built base before the exception leaves the
            // constructor.
            bool success = false;
            try {
            unsafe {
            IntPtr ret = new IntPtr(vtkThreadMessagerCSharp.vtkThreadMessager_new());
            this.SetNativePointer(ret);
            }
  
            success = true;
            } finally {
                if (!success) { base.Dispose(true);; }
            }
        }

        /// <summary>
        /// This passes donothing straight to the base and allocates nothing here.
        /// </summary>
        public vtkThreadMessager(bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer. NewInstance and SafeDownCast build their results
        /// through this constructor.
        /// </summary>
        public vtkThreadMessager(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void onCreate()

        {
        }

//----------------------------------------
// Virtual Dispose method
//----------------------------------------

//----------------------------------------
// virtual Dispose method
//----------------------------------------

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            try {
            } finally {
                // Disposal goes to vtkObject unchanged, because this class holds no managed
                // resources of its own that must be released first.
                base.Dispose(disposing);
            }
        }

    }
}
