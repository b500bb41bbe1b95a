/*
 * Wraps a native seed-connectivity object as a managed class derived from vtkImageAlgorithm. Seed
 * coordinates go straight to native entry points: AddSeed forwards two or three integers to
 * Module1.afh and RemoveAllSeeds calls afg. The wrapper therefore keeps no seed list, count or
 * duplicate check of its own. Each member first maps m_instance through Module1.afd and throws
 * ApplicationException when that yields null.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageSeedConnectivity : vtkImageAlgorithm
    {
        public new unsafe string GetClassName()
        {
            // Declared new and so hides the base member; a base-typed reference calls the
            // inherited version instead.
            var __ptr = global::Module1.afd((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.kp((global::vtkObjectBase*) __ptr);
            return Marshal.PtrToStringAnsi(new IntPtr((void*) __ret));
        }

        public new unsafe vtkImageSeedConnectivity NewInstance()
        {
            var __ptr = global::Module1.afd((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.afe(__ptr);
            return new vtkImageSeedConnectivity(new IntPtr((void*) __ret), false);
        }

        public static new unsafe vtkImageSeedConnectivity SafeDownCast(vtkObject o)
        {
            var __obj = global::Module1.jy((global::vtkObjectBase*) ((vtkObjectBase) o).GetNativePointer().ToPointer());
            if (__obj == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            var __ret = global::Module1.afd((global::vtkObjectBase*) __obj);
            // A null from afd yields null rather than a wrapper, letting callers test the type; a
            // null o still throws NullReferenceException at the cast-and-call above.
            if (__ret == null)
                return null;
            return new vtkImageSeedConnectivity(new IntPtr((void*) __ret), false);
        }

        /// <summary>
        /// Passes only the pointer from afd; nothing managed needs clearing because the wrapper
        /// caches no seeds.
        /// </summary>
        public unsafe void RemoveAllSeeds()
        {
            var __ptr = global::Module1.afd((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afg(__ptr);
        }

        /// <summary>
        /// The two- and three-argument overloads both call afh, chosen by argument count at compile
        /// time. Coordinates are not checked here, so AddSeed(-1, 5) hands -1 and 5 to afh
        /// unchanged.
        /// </summary>
        public unsafe void AddSeed(int i0, int i1)
        {
            var __ptr = global::Module1.afd((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afh(__ptr, i0, i1);
        }

        public unsafe void AddSeed(int i0, int i1, int i2)
        {
            var __ptr = global::Module1.afd((global::vtkObjectBase*) m_instance.ToPointer());
            if (__ptr == null)
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            global::Module1.afh(__ptr, i0, i1, i2);
        }

        public unsafe vtkImageSeedConnectivity() : base(false)
        {
            // The flag becomes true only once aff and SetNativePointer both return; otherwise the
            // finally block disposes the partial object and the exception propagates.
            var __isAllocSuccess = false;
            try
            {
                var __ret = global::Module1.aff();
                SetNativePointer(new IntPtr((void*) __ret));
                __isAllocSuccess = true;
            }
            finally
            {
                if (!__isAllocSuccess) base.Dispose(true);
            }
        }

        public vtkImageSeedConnectivity(bool donothing) : base (donothing)
        {
        }

        public vtkImageSeedConnectivity(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }
    }
}
