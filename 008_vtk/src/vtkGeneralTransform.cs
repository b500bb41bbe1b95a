/*
 * Gives managed code a handle on a native general transform, which is built up step by step from
 * identity, translations, rotations, scales, matrices and other transforms, with a stack for
 * saving and restoring its state. Every instance method first converts the stored native pointer
 * m_instance to the native general-transform type through a Downcast entry point. If that gives
 * null, it throws ApplicationException; otherwise it passes its arguments unchanged to the
 * matching NativeMethods call. No state is kept on the managed side, so all composition, ordering
 * and stack contents live in the native object. Any object a call returns is wrapped in a fresh
 * managed wrapper with bConst set to false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkGeneralTransform : vtkAbstractTransform
    {
        public unsafe string GetClassName()
        {
            // A null downcast means m_instance does not point at a native general transform. The
            // method stops here with ApplicationException before any native call is made. The same
            // guard opens each instance method below.
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The class name is read through the shared base-object entry point, so the name comes
            // from whatever native object the pointer refers to.
            var ptrRet = NativeMethods.vtkObjectBase_GetClassName(ptr);
            var stringRetVal = new System.IntPtr(ptrRet);

            // Marshal.PtrToStringAnsi copies the native characters into a new managed string, so
            // the result does not depend on the native buffer afterwards.
            return Marshal.PtrToStringAnsi(stringRetVal);
        }

        /// <summary>
        /// Asks the native object to create a new instance of its own native class and wraps the
        /// returned pointer.
        /// </summary>
        public unsafe vtkGeneralTransform NewInstance()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkGeneralTransform_NewInstance(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkGeneralTransform(ret, false);
        }

        /// <summary>
        /// Takes a two-step downcast. The pointer of o is first checked as a native vtkObject and
        /// then cast to the general-transform type. A null o throws NullReferenceException at
        /// GetNativePointer before either step.
        /// </summary>
        public static unsafe vtkGeneralTransform SafeDownCast(vtkObject o)
        {
            var ptr = NativeMethods.vtkObject_Downcast(o.GetNativePointer().ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Unlike the first step, the result of this cast is wrapped without a null check.
            var ptrRet = NativeMethods.vtkGeneralTransform_Downcast(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkGeneralTransform(ret, false);
        }

        /// <summary>
        /// Hands the reset straight to the native object; nothing managed needs clearing because
        /// this wrapper keeps no copy of the transform.
        /// </summary>
        public unsafe void Identity()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_Identity(ptr);
        }

        /// <summary>
        /// The offset is combined with the existing transform on the native side. Whether it
        /// applies before or after earlier steps depends on the mode last chosen with PreMultiply
        /// or PostMultiply.
        /// </summary>
        public unsafe void Translate(double x, double y, double z)
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_Translate(ptr, x, y, z);
        }

        /// <summary>
        /// The angle comes first, followed by the x, y, z components of the rotation axis, all
        /// passed through unchanged.
        /// </summary>
        public unsafe void RotateWXYZ(double angle, double x, double y, double z)
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_RotateWXYZ(ptr, angle, x, y, z);
        }

        /// <summary>
        /// Rotates about the x axis only. RotateY and RotateZ below follow the same pattern for
        /// their own axes.
        /// </summary>
        public unsafe void RotateX(double angle)
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_RotateX(ptr, angle);
        }

        public unsafe void RotateY(double angle)
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_RotateY(ptr, angle);
        }

        public unsafe void RotateZ(double angle)
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_RotateZ(ptr, angle);
        }

        /// <summary>
        /// Passes per-axis factors, so Scale(2, 1, 1) stretches only along x. Like the other steps,
        /// the order of combination follows the current multiply mode.
        /// </summary>
        public unsafe void Scale(double x, double y, double z)
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_Scale(ptr, x, y, z);
        }

        /// <summary>
        /// Checks both pointers, the argument first. An argument that is not a native abstract
        /// transform therefore throws before this object's own pointer is examined.
        /// </summary>
        public unsafe void Concatenate(vtkAbstractTransform transform)
        {
            var ptr1 = NativeMethods.vtkAbstractTransform_Downcast(transform.GetNativePointer().ToPointer());
            if (ptr1 == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_Concatenate(ptr, ptr1);
        }

        /// <summary>
        /// This overload accepts a raw 4x4 matrix and passes it to the native Concatenate entry
        /// point typed for a matrix.
        /// </summary>
        public unsafe void Concatenate(vtkMatrix4x4 matrix)
        {
            // The matrix is checked as a native 4x4 matrix rather than as a transform.
            var ptr1 = NativeMethods.vtkMatrix4x4_Downcast(matrix.GetNativePointer().ToPointer());
            if (ptr1 == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The cast to the global native vtkMatrix4x4 pointer type makes this call bind to the
            // matrix overload of the native Concatenate instead of the transform overload.
            NativeMethods.vtkGeneralTransform_Concatenate(ptr, (global::vtkMatrix4x4*)ptr1);
        }

        /// <summary>
        /// Switches the native object's combining mode; only steps added after this call are
        /// affected.
        /// </summary>
        public unsafe void PreMultiply()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_PreMultiply(ptr);
        }

        /// <summary>
        /// Counterpart of PreMultiply. Calling one after the other simply leaves the last chosen
        /// mode in effect.
        /// </summary>
        public unsafe void PostMultiply()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_PostMultiply(ptr);
        }

        /// <summary>
        /// The count returned here bounds the index accepted by GetConcatenatedTransform.
        /// </summary>
        public unsafe int GetNumberOfConcatenatedTransforms()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkGeneralTransform_GetNumberOfConcatenatedTransforms(ptr);
        }

        /// <summary>
        /// i goes to the native side without any managed range check. Callers keep it between 0 and
        /// GetNumberOfConcatenatedTransforms() - 1; with a count of 3, valid indices are 0, 1 and
        /// 2.
        /// </summary>
        public unsafe vtkAbstractTransform GetConcatenatedTransform(int i)
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkGeneralTransform_GetConcatenatedTransform(ptr, i);
            var ret = new System.IntPtr(ptrRet);

            // The result is wrapped as the base abstract-transform type whatever its native class
            // is, so callers needing a more specific wrapper must downcast it themselves.
            return new vtkAbstractTransform(ret, false);
        }

        /// <summary>
        /// Sets the transform this one builds on. Like Concatenate, it checks the argument's
        /// pointer before its own.
        /// </summary>
        public unsafe void SetInput(vtkAbstractTransform input)
        {
            var ptr1 = NativeMethods.vtkAbstractTransform_Downcast(input.GetNativePointer().ToPointer());
            if (ptr1 == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_SetInput(ptr, ptr1);
        }

        public unsafe vtkAbstractTransform GetInput()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkGeneralTransform_GetInput(ptr);
            var ret = new System.IntPtr(ptrRet);

            // Each call returns a new wrapper around the native input pointer, so two calls give
            // two distinct managed objects.
            return new vtkAbstractTransform(ret, false);
        }

        /// <summary>
        /// The flag comes back as the raw int from the native side and is not converted to bool.
        /// </summary>
        public unsafe int GetInverseFlag()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return NativeMethods.vtkGeneralTransform_GetInverseFlag(ptr);
        }

        /// <summary>
        /// Saves the current native transform state so that a later Pop can restore it. Calls are
        /// meant to be paired, with Push before the matching Pop.
        /// </summary>
        public unsafe void Push()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_Push(ptr);
        }

        /// <summary>
        /// Restores the state saved by the most recent Push on the native side.
        /// </summary>
        public unsafe void Pop()
        {
            var ptr = NativeMethods.vtkGeneralTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkGeneralTransform_Pop(ptr);
        }

        /// <summary>
        /// Creates a new native general transform and attaches it to this wrapper.
        /// </summary>
        public unsafe vtkGeneralTransform() :
            base(false)
        {
            var disposeGuard = false;

            try {
                var ptrRet = NativeMethods.vtkGeneralTransform_New();
                var ret = new System.IntPtr(ptrRet);

                this.SetNativePointer(ret);
                // disposeGuard only becomes true once both native creation and SetNativePointer
                // have succeeded. Any exception before that point reaches the finally block with
                // the flag still false.
                disposeGuard = true;
            }
            finally {
                if (!disposeGuard) {
                    // Releases whatever the base already holds, so a constructor that throws
                    // leaves nothing attached.
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Passes the donothing flag straight to the base constructor without creating a native
        /// object here.
        /// </summary>
        public vtkGeneralTransform([MarshalAs(UnmanagedType.U1)] bool donothing) :
            base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer instead of creating one. The bConst flag is forwarded
        /// to the base unchanged.
        /// </summary>
        public vtkGeneralTransform(
            System.IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst) :
            base(native, bConst)
        {
        }

        /// <summary>
        /// The class holds no resources of its own. Both branches only forward the disposing flag
        /// to the base.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                }
                finally
                {
                    // Placing the base call in a finally block means it still runs even if cleanup
                    // is later added to the empty try.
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
