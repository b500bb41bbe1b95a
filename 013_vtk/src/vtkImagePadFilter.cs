/*
 * Exposes a native vtkImagePadFilter object, held in m_instance, as a managed subclass of
 * vtkThreadedImageAlgorithm, adding a six-value output-whole-extent setter and getter to the
 * common wrapper members. Each public instance method passes m_instance through Module1.acj and
 * throws ApplicationException on null before its own call: kp, ack, acn or acl. The getter copies
 * six ints from acl into a new array. The parameterless constructor takes its pointer from
 * Module1.acm, and Dispose calls DisposeManaged before disposing the base.
 */
namespace vtk
{
    public class vtkImagePadFilter : vtkThreadedImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            global::vtkImagePadFilter* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.acj((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImagePadFilter NewInstance()
        {
            global::vtkImagePadFilter* native;
            System.IntPtr instancePointer;
            global::vtkImagePadFilter* instance;
            {
                native = Module1.acj((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                instance = Module1.ack(native);
                instancePointer = new System.IntPtr(instance);
            }
            // The ack result is wrapped without a null test; false is passed as the second
            // argument.
            return new vtkImagePadFilter(instancePointer, false);
        }

        public unsafe void SetOutputWholeExtent(int minX, int maxX, int minY, int maxY, int minZ, int maxZ)
        {
            global::vtkImagePadFilter* native;
            {
                native = Module1.acj((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The values reach acn paired per axis in parameter order (minX, maxX, minY, maxY,
                // minZ, maxZ), and this wrapper checks none of them.
                Module1.acn(native, minX, maxX, minY, maxY, minZ, maxZ);
            }
        }

        public unsafe int[] GetOutputWholeExtent()
        {
            uint index;
            int[] extent;
            global::vtkImagePadFilter* native;
            int* nativeExtent;
            {
                native = Module1.acj((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // acl must point to at least six ints, since exactly six are read below.
                nativeExtent = Module1.acl(native);
                extent = new int[6];
                index = 0;
                do
                {
                    // Each element is copied into a new managed array, so writes to the returned
                    // array leave the native extent unchanged, and later native changes do not
                    // show up in it; index runs from 0 to 5.
                    extent[index] = nativeExtent[index];
                    index = index + 1;
                }
                while (index < 6);
                return (extent);
            }
        }

        public unsafe vtkImagePadFilter() : base(false)
        {
            bool constructed = false;
            try
            {
                // If acm or SetNativePointer throws, the finally block sees constructed false and
                // disposes through the base before the exception leaves.
                this.SetNativePointer(new System.IntPtr(Module1.acm()));
                constructed = true;
            }
            finally
            {
                if (!(constructed))
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkImagePadFilter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImagePadFilter(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // Running DisposeManaged inside try means that base.Dispose(true) in the
                    // finally block still runs if it throws.
                    DisposeManaged();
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
