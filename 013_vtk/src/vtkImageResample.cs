/*
 * Wraps a native resampling object as a managed class derived from vtkImageReslice. Every instance
 * member passes m_instance through Module1.adu, throws ApplicationException on a null result, and
 * then calls one entry point with that pointer. The two per-axis setters forward an axis index and
 * a double untouched; the managed code checks neither.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageResample : vtkImageReslice
    {
        /// <summary>
        /// Declared new, so a call through a base-typed reference runs the inherited GetClassName
        /// instead of this one.
        /// </summary>
        public new unsafe string GetClassName()
        {
            var __ptr = global::Module1.adu((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.kp((global::vtkObjectBase*) __ptr);
            return Marshal.PtrToStringAnsi(new IntPtr((void*) __ret));
        }

        public new unsafe vtkImageResample NewInstance()
        {
            var __ptr = global::Module1.adu((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.adv(__ptr);
            return new vtkImageResample(new IntPtr((void*) __ret), false);
        }

        public new static unsafe vtkImageResample SafeDownCast(vtkObject o)
        {
            var __obj = global::Module1.jy((global::vtkObjectBase*) ((vtkObjectBase) o).GetNativePointer().ToPointer());
            if (__obj == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.adu((global::vtkObjectBase*) __obj);
            // Here a null from adu returns null instead of throwing, so a caller can test whether
            // o fits this class; only a null o or a null from jy raises an exception.
            if (__ret == null)
                return null;
            return new vtkImageResample(new IntPtr((void*) __ret), false);
        }

        /// <summary>
        /// Both values reach adx as given: SetAxisOutputSpacing(2, 0.5) passes 2 and 0.5, with no
        /// range check on axis and no guard against zero or negative spacing.
        /// </summary>
        public unsafe void SetAxisOutputSpacing(int axis, double spacing)
        {
            var __ptr = global::Module1.adu((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.adx(__ptr, axis, spacing);
        }

        /// <summary>
        /// Same pattern as SetAxisOutputSpacing but through ady; a factor such as 2.0 or 0.0 is
        /// forwarded without validation.
        /// </summary>
        public unsafe void SetAxisMagnificationFactor(int axis, double factor)
        {
            var __ptr = global::Module1.adu((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.ady(__ptr, axis, factor);
        }

        public unsafe vtkImageResample() : base(false)
        {
            // If adw or SetNativePointer throws, __isAllocSuccess stays false and the finally
            // block disposes through the base class before the exception propagates.
            var __isAllocSuccess = false;
            try
            {
                var __ret = global::Module1.adw();
                SetNativePointer(new IntPtr((void*) __ret));
                __isAllocSuccess = true;
            }
            finally
            {
                if (!__isAllocSuccess) base.Dispose(true);
            }
        }

        public vtkImageResample(bool donothing) : base (donothing)
        {
        }

        public vtkImageResample(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }
    }
}
