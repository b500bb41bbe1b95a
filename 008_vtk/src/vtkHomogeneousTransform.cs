/*
 * Wraps a native homogeneous transform, one whose state can be read as a 4x4 matrix. Each method
 * downcasts m_instance to the native homogeneous type and throws ApplicationException on null
 * before calling NativeMethods. GetMatrix comes in two forms: one returns a wrapper around the
 * native object's own matrix pointer, and the other fills a matrix the caller supplies.
 * GetHomogeneousInverse returns the native inverse wrapped in a new homogeneous-transform wrapper.
 * As in the other wrappers, creation, pointer wrapping and disposal are delegated to the base
 * class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHomogeneousTransform : vtkAbstractTransform
    {
        public unsafe string GetClassName()
        {
            // A null downcast means m_instance is not a native homogeneous transform, so the guard
            // throws before any native call.
            var ptr = NativeMethods.vtkHomogeneousTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkObjectBase_GetClassName(ptr);
            var stringRetVal = new System.IntPtr(ptrRet);

            return Marshal.PtrToStringAnsi(stringRetVal);
        }

        /// <summary>
        /// Wraps whatever pointer the native NewInstance call returns, with bConst set to false.
        /// </summary>
        public unsafe vtkHomogeneousTransform NewInstance()
        {
            var ptr = NativeMethods.vtkHomogeneousTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkHomogeneousTransform_NewInstance(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkHomogeneousTransform(ret, false);
        }

        /// <summary>
        /// This form returns a wrapper around the matrix pointer the native transform hands back,
        /// rather than a copy into a caller's object.
        /// </summary>
        public unsafe vtkMatrix4x4 GetMatrix()
        {
            var ptr = NativeMethods.vtkHomogeneousTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkHomogeneousTransform_GetMatrix(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkMatrix4x4(ret, false);
        }

        /// <summary>
        /// This form writes into the caller's matrix m. The caller's matrix is checked first, so a
        /// wrong type throws before this object's own pointer is examined.
        /// </summary>
        public unsafe void GetMatrix(vtkMatrix4x4 m)
        {
            var ptr1 = NativeMethods.vtkMatrix4x4_Downcast(m.GetNativePointer().ToPointer());
            if (ptr1 == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptr = NativeMethods.vtkHomogeneousTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only the matrix is passed out, and nothing is returned. After the call, m holds the
            // values the native transform wrote.
            NativeMethods.vtkHomogeneousTransform_GetMatrix(ptr, ptr1);
        }

        /// <summary>
        /// The inverse comes back as a pointer from the native side. It is wrapped as a homogeneous
        /// transform, so a caller can call GetMatrix on it directly.
        /// </summary>
        public unsafe vtkHomogeneousTransform GetHomogeneousInverse()
        {
            var ptr = NativeMethods.vtkHomogeneousTransform_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkHomogeneousTransform_GetHomogeneousInverse(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkHomogeneousTransform(ret, false);
        }

        /// <summary>
        /// Builds the native object first and attaches it. If either step throws, disposeGuard
        /// stays false and the base is disposed in the finally block.
        /// </summary>
        public unsafe vtkHomogeneousTransform() :
            base(false)
        {
            var disposeGuard = false;

            try {
                var ptrRet = NativeMethods.vtkHomogeneousTransform_New();
                var ret = new System.IntPtr(ptrRet);

                this.SetNativePointer(ret);
                disposeGuard = true;
            }
            finally {
                if (!disposeGuard) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Hands the flag to the base without creating a native object, leaving attachment to the
        /// base class.
        /// </summary>
        public vtkHomogeneousTransform([MarshalAs(UnmanagedType.U1)] bool donothing) :
            base(donothing)
        {
        }

        /// <summary>
        /// Attaches an existing native pointer. bConst goes to the base unchanged.
        /// </summary>
        public vtkHomogeneousTransform(
            System.IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst) :
            base(native, bConst)
        {
        }

        /// <summary>
        /// Forwards disposal to the base in both branches, since this wrapper owns nothing extra.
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
