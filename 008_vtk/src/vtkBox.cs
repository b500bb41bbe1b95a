/*
 * Wraps a native box-shaped implicit function in a managed class. Each instance method re-casts
 * m_instance to the box type through Module1, throws ApplicationException when that cast returns
 * null, and forwards its doubles to a single Module1 call. No bounds are kept in managed fields:
 * SetXMin, SetXMax and SetBounds only forward values, so the box's extent exists only on the
 * native side, where EvaluateFunction reads it. Construction allocates the native box and
 * registers its pointer with the base class, and Dispose defers to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

    public class vtkBox : vtkImplicitFunction {
        /// <summary>
        /// GetClassName and NewInstance are redeclared in each class without override, so which
        /// wrapper runs depends on the static type of the variable. GetClassName still reads the
        /// name from the same native object either way.
        /// </summary>
        public unsafe string GetClassName () {
            global::vtkBox *__native = Module1.vtkBoxSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkObjectBase * __native0 = (global::vtkObjectBase *) __native;
            sbyte * __result0 = Module1.vtkObjectBaseGetClassNamePtr ((__native0));
            IntPtr __result1 = new IntPtr (__result0);
            return Marshal.PtrToStringAnsi (__result1);
        }

        // Function modified by VTK.NET
        public unsafe vtkBox NewInstance () {
            global::vtkBox *__native = Module1.vtkBoxSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkBox * __result0 = Module1.vtkBoxNewInstance (__native);
            IntPtr __result1 = new IntPtr (__result0);
            return new vtkBox (__result1, false);
        }

        public static unsafe vtkBox SafeDownCast (vtkObject o) {
            global::vtkObject *__native0 = Module1.vtkObjectSafeDownCast ((global::vtkObjectBase *) o.GetNativePointer().ToPointer());
            if (__native0 == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkObjectBase * __native0_cast = (global::vtkObjectBase *) __native0;
            // Only the vtkObject cast above is checked; this result is wrapped as returned.
            global::vtkBox * __result0 = Module1.vtkBoxSafeDownCast (__native0_cast);
            IntPtr __result1 = new IntPtr(__result0);
            return new vtkBox (__result1, false);
        }

        /// <summary>
        /// This EvaluateFunction has the same signature as the one in vtkImplicitFunction but
        /// carries no override, so it hides the base method. A vtkBox reached through a
        /// vtkImplicitFunction variable runs the base wrapper, which calls the vtkImplicitFunction
        /// entry point instead of this vtkBox one.
        /// </summary>
        public unsafe double EvaluateFunction (double x, double y, double z) {
            global::vtkBox *__native = Module1.vtkBoxSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkBoxEvaluateFunctionxyz (__native, x, y, z);
        }

        /// <summary>
        /// Parameter order differs between the setters. SetXMin and SetXMax each take one point as
        /// x, y, z, while SetBounds takes min and max per axis in turn. So a min corner (0,1,2) and
        /// a max corner (3,4,5) become SetBounds(0, 3, 1, 4, 2, 5).
        /// </summary>
        public unsafe void SetXMin (double x, double y, double z) {
            global::vtkBox *__native = Module1.vtkBoxSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkBoxSetXMinxyz (__native, x, y, z);
        }

        public unsafe void SetXMax (double x, double y, double z) {
            global::vtkBox *__native = Module1.vtkBoxSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkBoxSetXMaxxyz (__native, x, y, z);
        }

        public unsafe void SetBounds (double xMin, double xMax, double yMin, double yMax, double zMin, double zMax) {
            global::vtkBox *__native = Module1.vtkBoxSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkBoxSetBoundsxMinxMaxyMinyMaxzMinzMax (__native, xMin, xMax, yMin, yMax, zMin, zMax);
        }

        // Default constructor
        public unsafe vtkBox ()
          : base (false)
        {
            // If new_vtkBox or SetNativePointer throws, the flag is still false. The finally then
            // releases the base state before the exception propagates.
            bool _preallocated = false;
            
            try {
                global::vtkBox * __result0 = Module1.new_vtkBox ();
                IntPtr __result1 = new IntPtr (__result0);
                base.SetNativePointer (__result1);
                _preallocated = true;
            } finally {
                if (!_preallocated)
                    base.Dispose (true);
            }
        }

        // Function added for VTK.NET
        public vtkBox ([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base (donothing)
        {
        }

        // Function added for VTK.NET
        public vtkBox (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base (native, bConst)
        {
        }

        // Function added for VTK.NET
        private void AfterConstruction ()
        {
        }

        protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Nothing box-specific is released; both paths reach the base Dispose with the same
            // flag they received.
            if (disposing) {
                try {
                } finally {
                    base.Dispose (true);
                }
            } else {
                base.Dispose (false);
            }
        }
    }

}
