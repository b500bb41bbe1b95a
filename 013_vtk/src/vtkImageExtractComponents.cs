/*
 * Wraps a native component-extraction filter. It exposes the class name, instance creation, a
 * downcast that can return null, and three SetComponents overloads. Each instance method casts
 * m_instance to the native type first and throws ApplicationException if that fails; after that,
 * arguments are forwarded unchanged.
 */
namespace vtk
{
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// Builds on vtkThreadedImageAlgorithm; the only inherited state used here is m_instance.
    /// </summary>
    public class vtkImageExtractComponents : vtkThreadedImageAlgorithm
    {
        public unsafe string GetClassName()
        {
            // A pointer to a different native class fails this cast, so GetClassName cannot be
            // used to inspect a mismatched pointer through this wrapper.
            global::vtkImageExtractComponents* native = global::NativeMethods.vtkImageExtractComponents_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            sbyte* className = global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
            System.IntPtr classNamePtr = new global::System.IntPtr((void*)className);
            return Marshal.PtrToStringAnsi(classNamePtr);
        }

        public unsafe vtkImageExtractComponents NewInstance()
        {
            global::vtkImageExtractComponents* native = global::NativeMethods.vtkImageExtractComponents_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The returned pointer is wrapped with bConst false, exactly like the result of
            // SafeDownCast.
            global::vtkImageExtractComponents* instance = global::NativeMethods.vtkImageExtractComponents_NewInstance(native);
            System.IntPtr instancePtr = new global::System.IntPtr((void*)instance);
            return new vtk.vtkImageExtractComponents(instancePtr, false);
        }

        /// <summary>
        /// Handles two failures differently: an object that is not a native vtkObject throws
        /// ApplicationException, while a vtkObject of another native class returns null. A null o
        /// throws NullReferenceException at GetNativePointer.
        /// </summary>
        public new static unsafe vtkImageExtractComponents SafeDownCast(vtkObject o)
        {
            System.IntPtr objectPtr = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObject* nativeObject = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)objectPtr.ToPointer());
            if (!(nativeObject != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::vtkImageExtractComponents* native = global::NativeMethods.vtkImageExtractComponents_SafeDownCast((global::vtkObjectBase*)nativeObject);
            // A failed second cast returns null instead of a wrapper around a null pointer, so
            // callers must check the result before using it.
            if (native == null)
            {
                return null;
            }

            System.IntPtr nativePtr = new global::System.IntPtr((void*)native);
            return new vtk.vtkImageExtractComponents(nativePtr, false);
        }

        /// <summary>
        /// Forwards three component indices as given; the wrapper does no range checking, so any
        /// invalid index is dealt with on the native side.
        /// </summary>
        public unsafe void SetComponents(int c1, int c2, int c3)
        {
            global::vtkImageExtractComponents* native = global::NativeMethods.vtkImageExtractComponents_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageExtractComponents_SetComponents(native, c1, c2, c3);
        }

        /// <summary>
        /// Two-index form, sent to the matching two-argument native overload.
        /// </summary>
        public unsafe void SetComponents(int c1, int c2)
        {
            global::vtkImageExtractComponents* native = global::NativeMethods.vtkImageExtractComponents_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageExtractComponents_SetComponents(native, c1, c2);
        }

        /// <summary>
        /// Single-index form; the same downcast check runs before the native call.
        /// </summary>
        public unsafe void SetComponents(int c1)
        {
            global::vtkImageExtractComponents* native = global::NativeMethods.vtkImageExtractComponents_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageExtractComponents_SetComponents(native, c1);
        }

        public unsafe vtkImageExtractComponents() : 
                base(false)
        {
            // The created flag and finally block dispose the partly built wrapper if native
            // creation or SetNativePointer throws.
            bool created = false;
            try
            {
                global::System.IntPtr native_ptr = new global::System.IntPtr((void*)global::NativeMethods.vtkImageExtractComponents_New());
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

        public vtkImageExtractComponents([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        /// <summary>
        /// Used by NewInstance and SafeDownCast to wrap pointers returned from native code.
        /// </summary>
        public vtkImageExtractComponents(global::System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }

        private void Cleanup()
        {
        }

        /// <summary>
        /// The disposing flag is passed to the base unchanged in both branches.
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
