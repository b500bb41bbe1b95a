/*
 * Wraps a native image-export object in managed methods. Each method resolves the wrapped pointer,
 * makes one native call and turns the result into a managed value. Every instance method first
 * downcasts m_instance to the native export type and throws ApplicationException when that fails,
 * so a bad pointer is caught on each call rather than at construction. Scalars come back directly,
 * strings are copied with Marshal.PtrToStringAnsi, fixed-size arrays are copied element by
 * element, and raw buffers travel as IntPtr with nothing copied. The parameterless constructor
 * creates the native object, and Dispose passes disposal on to the base class.
 */
namespace vtk
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Pointer storage and disposal come from vtkImageAlgorithm; the only state read here is the
    /// inherited m_instance field.
    /// </summary>
    public class vtkImageExport : vtkImageAlgorithm
    {
        public unsafe string GetClassName()
        {
            // The cast is redone on every call instead of being cached, so each method checks
            // whatever pointer m_instance holds at that moment.
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            // Stops here, before any native function can receive a null pointer.
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The name is read through the vtkObjectBase entry point after the type check passes.
            sbyte* className = global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
            System.IntPtr classNamePtr = new global::System.IntPtr((void*)className);
            // PtrToStringAnsi copies the native characters into a new managed string, so the
            // result does not depend on the native buffer afterwards; a null native pointer gives
            // a null string.
            return Marshal.PtrToStringAnsi(classNamePtr);
        }

        /// <summary>
        /// Asks the native object for a new instance and wraps the returned pointer with bConst
        /// false; the new wrapper is independent of this one.
        /// </summary>
        public unsafe vtkImageExport NewInstance()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::vtkImageExport* instance = global::NativeMethods.vtkImageExport_NewInstance(native);
            System.IntPtr instancePtr = new global::System.IntPtr((void*)instance);
            return new vtk.vtkImageExport(instancePtr, false);
        }

        /// <summary>
        /// Hides the base-class SafeDownCast with a version that returns this type. A null o fails
        /// at GetNativePointer with NullReferenceException before any native call. An object that
        /// is not a native vtkObject makes the first cast fail and raises ApplicationException.
        /// </summary>
        public new static unsafe vtkImageExport SafeDownCast(vtkObject o)
        {
            System.IntPtr objectPtr = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObject* nativeObject = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)objectPtr.ToPointer());
            if (!(nativeObject != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The second cast narrows the native vtkObject to the export type, and its result is
            // what gets wrapped, with bConst false.
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)nativeObject);
            System.IntPtr nativePtr = new global::System.IntPtr((void*)native);
            return new vtk.vtkImageExport(nativePtr, false);
        }

        public unsafe int GetDataMemorySize()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The native int is returned unchanged; no unit conversion happens on the managed
            // side.
            return global::NativeMethods.vtkImageExport_GetDataMemorySize(native);
        }

        public unsafe int[] GetDataDimensions()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The native side hands back a pointer, not a managed array, so the values must be
            // copied out before returning.
            int* dimensions = global::NativeMethods.vtkImageExport_GetDataDimensions(native);
            // Exactly three ints are read, so the native array must hold at least three values.
            // The result is a snapshot: writing to it changes nothing native, and later native
            // changes do not show in it.
            int[] result = new int[3];
            for (int i = 0; i < 3; i++)
            {
                result[i] = dimensions[i];
            }

            return result;
        }

        public unsafe int GetDataNumberOfScalarComponents()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            return global::NativeMethods.vtkImageExport_GetDataNumberOfScalarComponents(native);
        }

        public unsafe int GetDataScalarType()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            return global::NativeMethods.vtkImageExport_GetDataScalarType(native);
        }

        public unsafe string GetDataScalarTypeAsString()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Same copy-out path as GetClassName: the native type name becomes a managed string,
            // or null for a null pointer.
            sbyte* typeName = global::NativeMethods.vtkImageExport_GetDataScalarTypeAsString(native);
            System.IntPtr typeNamePtr = new global::System.IntPtr((void*)typeName);
            return Marshal.PtrToStringAnsi(typeNamePtr);
        }

        public unsafe int[] GetDataExtent()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            int* extent = global::NativeMethods.vtkImageExport_GetDataExtent(native);
            // Six ints are copied in native order. For example, a native extent of 0,255,0,255,0,9
            // comes back as a six-element array holding those values in that order.
            int[] result = new int[6];
            for (int i = 0; i < 6; i++)
            {
                result[i] = extent[i];
            }

            return result;
        }

        public unsafe double[] GetDataSpacing()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            double* spacing = global::NativeMethods.vtkImageExport_GetDataSpacing(native);
            // Three doubles are copied into a new array, so later native changes to the spacing
            // are not reflected in it.
            double[] result = new double[3];
            for (int i = 0; i < 3; i++)
            {
                result[i] = spacing[i];
            }

            return result;
        }

        public unsafe double[] GetDataOrigin()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            double* origin = global::NativeMethods.vtkImageExport_GetDataOrigin(native);
            // Same fixed three-element copy as the spacing; the array belongs to the caller.
            double[] result = new double[3];
            for (int i = 0; i < 3; i++)
            {
                result[i] = origin[i];
            }

            return result;
        }

        /// <summary>
        /// Passes the caller's raw address straight to the native object. The wrapper neither
        /// copies nor pins that memory, so the caller must keep the buffer alive and at a fixed
        /// address for as long as the native side may use it.
        /// </summary>
        public unsafe void SetExportVoidPointer(System.IntPtr arg0)
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageExport_SetExportVoidPointer(native, arg0.ToPointer());
        }

        public unsafe System.IntPtr GetExportVoidPointer()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The stored address is read back as is; a null native pointer becomes IntPtr.Zero.
            void* pointer = global::NativeMethods.vtkImageExport_GetExportVoidPointer(native);
            return new global::System.IntPtr(pointer);
        }

        public unsafe void Export()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Forwards to the native export call; no managed state changes here and no value comes
            // back.
            global::NativeMethods.vtkImageExport_Export(native);
        }

        public unsafe System.IntPtr GetPointerToData()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Returns a bare address with no length attached, so the caller must find the size of
            // the data some other way before reading through it.
            void* pointer = global::NativeMethods.vtkImageExport_GetPointerToData(native);
            return new global::System.IntPtr(pointer);
        }

        public unsafe System.IntPtr GetCallbackUserData()
        {
            global::vtkImageExport* native = global::NativeMethods.vtkImageExport_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The user-data address is returned as an IntPtr and is not interpreted or
            // dereferenced here.
            void* pointer = global::NativeMethods.vtkImageExport_GetCallbackUserData(native);
            return new global::System.IntPtr(pointer);
        }

        /// <summary>
        /// Passes false to the base constructor, then creates the native object here through the
        /// native New call.
        /// </summary>
        public unsafe vtkImageExport() : 
                base(false)
        {
            // If the native New call or SetNativePointer throws, created stays false. The finally
            // block then disposes the half-built wrapper, and the exception still propagates to
            // the caller.
            bool created = false;
            try
            {
                global::System.IntPtr native_ptr = new global::System.IntPtr((void*)global::NativeMethods.vtkImageExport_New());
                base.SetNativePointer(native_ptr);
                created = true;
            }
            finally
            {
                if (!created)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Forwards donothing to the base unchanged; the parameterless constructor above goes
        /// through this chain with false before creating its own native object.
        /// </summary>
        public vtkImageExport([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer without creating one; NewInstance and SafeDownCast use
        /// it with bConst false.
        /// </summary>
        public vtkImageExport(global::System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }

        private void Cleanup()
        {
        }

        /// <summary>
        /// Both branches pass the same flag to the base, so what disposal does is decided entirely
        /// by the base class.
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
