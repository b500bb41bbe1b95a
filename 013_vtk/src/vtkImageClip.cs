/*
 * Gives managed code access to a native vtkImageClip object through m_instance, adding
 * output-whole-extent members to the shared class-name, instance-creation and cast members. Every
 * public instance method first passes m_instance through Module1.qb and throws
 * ApplicationException if that gives null, so that check always runs before any other Module1
 * call. Both SetOutputWholeExtent overloads end in Module1.qf, one with two ints and one with six.
 * GetOutputWholeExtent reads six ints back through qd into a fresh array, and
 * ResetOutputWholeExtent calls qg. Construction takes a native pointer from Module1.qe, and
 * disposal defers to the base class.
 */
namespace vtk
{
    public class vtkImageClip : vtkImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            global::vtkImageClip* native;
            System.IntPtr namePointer;
            sbyte* name;
            {
                native = Module1.qb((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                name = Module1.kp((global::vtkObjectBase*)native);
                namePointer = new System.IntPtr(name);
            }
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePointer);
        }

        public new unsafe vtkImageClip NewInstance()
        {
            global::vtkImageClip* native;
            System.IntPtr instancePointer;
            global::vtkImageClip* instance;
            {
                native = Module1.qb((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                instance = Module1.qc(native);
                instancePointer = new System.IntPtr(instance);
            }
            return new vtkImageClip(instancePointer, false);
        }

        public static unsafe vtkImageClip SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            System.IntPtr castPointer;
            global::vtkImageClip* native;
            {
                // SafeDownCast tests only the jy result for null; the qb result is wrapped as it
                // comes back.
                nativeObject = Module1.jy((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
                if (nativeObject == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                native = Module1.qb((global::vtkObjectBase*)nativeObject);
                castPointer = new System.IntPtr(native);
            }
            return new vtkImageClip(castPointer, false);
        }

        public unsafe void SetOutputWholeExtent(int piece, int numPieces)
        {
            global::vtkImageClip* native;
            {
                native = Module1.qb((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // piece and numPieces are handed to qf as they are; this wrapper applies no range
                // check to either value.
                Module1.qf(native, piece, numPieces);
            }
        }

        public unsafe void SetOutputWholeExtent(int minX, int maxX, int minY, int maxY, int minZ, int maxZ)
        {
            global::vtkImageClip* native;
            {
                native = Module1.qb((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // The six values reach qf in parameter order, paired per axis (minX, maxX, then
                // minY, maxY, then minZ, maxZ), not as all minima followed by all maxima.
                Module1.qf(native, minX, maxX, minY, maxY, minZ, maxZ);
            }
        }

        public unsafe int[] GetOutputWholeExtent()
        {
            uint index;
            int[] extent;
            global::vtkImageClip* native;
            int* nativeExtent;
            {
                native = Module1.qb((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // qd must return a pointer to at least six ints, because the loop below reads
                // exactly six.
                nativeExtent = Module1.qd(native);
                // The result is a new managed array filled element by element, so writing to it
                // does not change the native extent, and a later SetOutputWholeExtent does not
                // update an array already returned.
                extent = new int[6];
                index = 0;
                // A do-while fits the fixed count: index runs from 0 to 5, and the test after the
                // sixth copy, with index at 6, ends the loop.
                do
                {
                    extent[index] = nativeExtent[index];
                    index = index + 1;
                }
                while (index < 6);
                return (extent);
            }
        }

        public unsafe void ResetOutputWholeExtent()
        {
            global::vtkImageClip* native;
            {
                native = Module1.qb((global::vtkObjectBase*)m_instance.ToPointer());
                if (native == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                // qg takes only the native pointer; unlike the Set overloads, no extent values are
                // passed.
                Module1.qg(native);
            }
        }

        public unsafe vtkImageClip() : base(false)
        {
            bool constructed = false;
            try
            {
                // If qe or SetNativePointer throws, the finally block sees constructed still false
                // and calls base.Dispose(true) before the exception propagates.
                this.SetNativePointer(new System.IntPtr(Module1.qe()));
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

        public vtkImageClip([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkImageClip(nint native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void DisposeManaged()
        {
        }

        /// <summary>
        /// The managed path always reaches base.Dispose(true) through the finally block; the
        /// unmanaged path passes false straight on.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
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
