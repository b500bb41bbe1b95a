/*
 * Wraps a native shader device adapter object so managed code can call it. Each instance member
 * reads the native pointer stored in m_instance, converts it to this native class through
 * Module1.bip, and throws ApplicationException when that conversion gives null. Only then does it
 * make one native call. Native pointers that come back are handed to the (IntPtr, bool)
 * constructor, which builds a fresh managed wrapper. The parameterless constructor is the one path
 * that creates a native object, and the class adds no fields of its own to what vtkObject holds.
 */
namespace vtk
{
    public class vtkGLSLShaderDeviceAdapter2 : vtkObject
    {
        public unsafe string GetClassName()
        {
            global::vtkGLSLShaderDeviceAdapter2* arg0;
            System.IntPtr ptr0;
            sbyte* sbytePtr0;
            System.IntPtr arg0_tmp = this.m_instance;
            // This check must pass before any native call. A null result means m_instance does not
            // hold this native class, so the method stops here rather than passing a null pointer
            // on.
            arg0 = Module1.bip(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbytePtr0 = Module1.om(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) sbytePtr0));
            // Marshal.PtrToStringAnsi copies the null-terminated characters into a new managed
            // string, so the returned value no longer depends on the native buffer.
            System.String tempReturn0 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr0);
            return tempReturn0;
        }
        
        public unsafe vtkGLSLShaderDeviceAdapter2 NewInstance()
        {
            global::vtkGLSLShaderDeviceAdapter2* arg0;
            System.IntPtr ptr0;
            global::vtkGLSLShaderDeviceAdapter2* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bip(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.biq(((global::vtkGLSLShaderDeviceAdapter2*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // The returned pointer gets a new managed wrapper with bConst false. Calling
            // NewInstance twice never yields the same managed object.
            vtkGLSLShaderDeviceAdapter2 tempvalueReturn0 = new vtkGLSLShaderDeviceAdapter2(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public static unsafe vtkGLSLShaderDeviceAdapter2 SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            System.IntPtr ptr0;
            global::vtkGLSLShaderDeviceAdapter2* tempReturn0;
            System.IntPtr tempptrReturn0;
            // The argument's native pointer is converted first to the general native object type
            // and then, below, to this class, giving two separate casts.
            System.IntPtr arg0_tmp = ((vtkObjectBase) o).GetNativePointer();
            arg0 = Module1.pp(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bip(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            vtkGLSLShaderDeviceAdapter2 tempvalueReturn0 = new vtkGLSLShaderDeviceAdapter2(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe vtkGLSLShaderDeviceAdapter2() : 
                base(false)
        {
            // created0 turns true only after SetNativePointer returns. If the native creation or
            // SetNativePointer throws, the finally block sees false and disposes the half-built
            // wrapper before the exception propagates.
            bool created0 = false;
            try
            {
                System.IntPtr ptr0;
                global::vtkGLSLShaderDeviceAdapter2* tempReturn0;
                System.IntPtr tempptrReturn0;
                tempReturn0 = Module1.bir();
                ptr0 = new System.IntPtr(((void*) tempReturn0));
                tempptrReturn0 = ptr0;
                this.SetNativePointer(tempptrReturn0);
                created0 = true;
            }
            finally
            {
                if (!created0)
                    base.Dispose(true);
            }
        }
        
        public vtkGLSLShaderDeviceAdapter2([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        public vtkGLSLShaderDeviceAdapter2(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// Both branches pass the incoming flag to the base class unchanged, so disposal behaves
        /// exactly like vtkObject's; this class has no fields to release.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                base.Dispose(true);
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
