/*
 * Wraps the native implicit-function base type, which vtkBox extends, in a managed class. Each
 * instance method downcasts m_instance to the implicit-function type, throws ApplicationException
 * on null, calls one Module1 entry point and converts the result. Scalars are returned directly,
 * and the gradient pointer is copied into a new three-element array. The default constructor
 * allocates the native object, and Dispose runs the AfterConstruction hook before handing off to
 * the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

    public class vtkImplicitFunction : vtkObject {
        public unsafe string GetClassName () {
            global::vtkImplicitFunction *__native = Module1.vtkImplicitFunctionSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkObjectBase * __native0 = (global::vtkObjectBase *) __native;
            sbyte * __result0 = Module1.vtkObjectBaseGetClassNamePtr ((__native0));
            IntPtr __result1 = new IntPtr (__result0);
            return Marshal.PtrToStringAnsi (__result1);
        }

        // Function modified by VTK.NET
        public unsafe vtkImplicitFunction NewInstance () {
            global::vtkImplicitFunction *__native = Module1.vtkImplicitFunctionSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkImplicitFunction * __result0 = Module1.vtkImplicitFunctionNewInstance (__native);
            IntPtr __result1 = new IntPtr (__result0);
            return new vtkImplicitFunction (__result1, false);
        }

        /// <summary>
        /// FunctionValue and EvaluateFunction both take a point and return a double, but through
        /// different Module1 entry points. Neither caches anything on the managed side.
        /// </summary>
        public unsafe double FunctionValue (double x, double y, double z) {
            global::vtkImplicitFunction *__native = Module1.vtkImplicitFunctionSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkImplicitFunctionFunctionValuexyz (__native, x, y, z);
        }

        public unsafe double[] FunctionGradient (double x, double y, double z) {
            global::vtkImplicitFunction *__native = Module1.vtkImplicitFunctionSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            // The native call returns a pointer, not an array. Its three doubles are copied into a
            // fresh managed array at once, so later native calls cannot change the values the
            // caller holds.
            double * __result0 = Module1.vtkImplicitFunctionFunctionGradientxyz (__native, x, y, z);
            double[] __result = new double[3];
            
            uint index=0u;
            // A do-while is enough because the count is the constant 3: the body runs for index 0,
            // 1 and 2 and stops when index reaches 3.
            do {
                __result[index] = __result0[index];
                index++;
            } while (index < 3u);
            return __result;
        }

        /// <summary>
        /// This method is not virtual. Subclasses such as vtkBox that declare their own
        /// EvaluateFunction hide it, so a call through a vtkImplicitFunction-typed variable always
        /// reaches this wrapper and its vtkImplicitFunction entry point.
        /// </summary>
        public unsafe double EvaluateFunction (double x, double y, double z) {
            global::vtkImplicitFunction *__native = Module1.vtkImplicitFunctionSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkImplicitFunctionEvaluateFunctionxyz (__native, x, y, z);
        }

        // Default constructor
        public unsafe vtkImplicitFunction ()
          : base (false)
        {
            // The flag lets the finally release the base state if new_vtkImplicitFunction or
            // SetNativePointer throws partway through construction.
            bool _preallocated = false;
            
            try {
                global::vtkImplicitFunction * __result0 = Module1.new_vtkImplicitFunction ();
                IntPtr __result1 = new IntPtr (__result0);
                base.SetNativePointer (__result1);
                _preallocated = true;
            } finally {
                if (!_preallocated)
                    base.Dispose (true);
            }
        }

        // Function added for VTK.NET
        public vtkImplicitFunction ([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base (donothing)
        {
        }

        // Function added for VTK.NET
        public vtkImplicitFunction (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base (native, bConst)
        {
        }

        // Function added for VTK.NET
        private void AfterConstruction ()
        {
        }

        protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing) {
                try {
                    // Unlike the other wrappers, the disposing path calls AfterConstruction first.
                    // Its body is empty, so the effect equals calling base.Dispose(true) directly,
                    // and the finally still runs the base call if the hook ever throws.
                    AfterConstruction ();
                } finally {
                    base.Dispose (true);
                }
            } else {
                base.Dispose (false);
            }
        }
    }

}
