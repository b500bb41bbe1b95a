/*
 * Exposes a native VRML exporter to managed code on top of the vtkExporter base, giving class-name
 * lookup, NewInstance, down-casting and construction. Every instance member casts m_instance
 * through Module1.bhf and throws ApplicationException on a null result before making its single
 * native call. Pointers returned from native code are wrapped by the (IntPtr, bool) constructor
 * with bConst false. Only the parameterless constructor creates a native object.
 */
namespace vtk
{
    public class vtkVRMLExporter : vtkExporter
    {
        public unsafe string GetClassName()
        {
            global::vtkVRMLExporter* arg0;
            System.IntPtr ptr0;
            sbyte* sbytePtr0;
            System.IntPtr arg0_tmp = this.m_instance;
            // bhf is this class's cast, and the same null check guards every member, so no native
            // call is made through a pointer of the wrong type.
            arg0 = Module1.bhf(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbytePtr0 = Module1.om(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) sbytePtr0));
            // PtrToStringAnsi copies the null-terminated text, so the string outlives any later
            // change to the native buffer.
            System.String tempReturn0 = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptr0);
            return tempReturn0;
        }
        
        public unsafe vtkVRMLExporter NewInstance()
        {
            global::vtkVRMLExporter* arg0;
            System.IntPtr ptr0;
            global::vtkVRMLExporter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = this.m_instance;
            arg0 = Module1.bhf(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bhg(((global::vtkVRMLExporter*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            // Each call builds a separate managed wrapper around the returned native pointer.
            vtkVRMLExporter tempvalueReturn0 = new vtkVRMLExporter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public static unsafe vtkVRMLExporter SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            System.IntPtr ptr0;
            global::vtkVRMLExporter* tempReturn0;
            System.IntPtr tempptrReturn0;
            System.IntPtr arg0_tmp = ((vtkObjectBase) o).GetNativePointer();
            // The managed argument is reduced to its native pointer and checked as a general
            // object before it is narrowed to the exporter type below.
            arg0 = Module1.pp(((global::vtkObjectBase*) arg0_tmp.ToPointer()));
            if (!((arg0 != null)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tempReturn0 = Module1.bhf(((global::vtkObjectBase*) arg0));
            ptr0 = new System.IntPtr(((void*) tempReturn0));
            tempptrReturn0 = ptr0;
            vtkVRMLExporter tempvalueReturn0 = new vtkVRMLExporter(tempptrReturn0, false);
            return tempvalueReturn0;
        }
        
        public unsafe vtkVRMLExporter() : 
                base(false)
        {
            // created0 records whether SetNativePointer completed. If it stays false because of an
            // exception, the finally block disposes the wrapper before the exception leaves the
            // constructor.
            bool created0 = false;
            try
            {
                System.IntPtr ptr0;
                global::vtkVRMLExporter* tempReturn0;
                System.IntPtr tempptrReturn0;
                tempReturn0 = Module1.bhh();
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
        
        public vtkVRMLExporter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native pointer without creating a new object; NewInstance and
        /// SafeDownCast use this path.
        /// </summary>
        public vtkVRMLExporter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// The flag is forwarded unchanged; disposal is entirely the base class's because this
        /// class has no fields.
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
