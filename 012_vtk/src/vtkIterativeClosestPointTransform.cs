/*
 * Wraps a native iterative-closest-point transform object in a managed class by keeping its
 * address in the inherited m_instance field and forwarding each call to a numbered entry point on
 * Module1. Every instance method first downcasts m_instance to the native type and throws
 * ApplicationException when that fails. It then passes the downcast pointer, and any argument
 * pointers downcast the same way, to the entry point. Source, target, locator and distance mode
 * are set through these entry points, and strings come back as native ANSI pointers copied into
 * managed strings.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkIterativeClosestPointTransform : vtkLinearTransform
    {
        /// <summary>
        /// Return the name of this class.
        /// </summary>
        public unsafe string GetClassName()
        {
            // A null result means m_instance does not point to this native type, so the call stops
            // here before any entry point receives a bad pointer.
            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The class name is read through the base-level entry point, so it reports the runtime
            // type of the native object, which may be a subclass.
            sbyte* v2 = Module1.vtkObjectBaseDotNet03((global::vtkObjectBase*) (ret));
            IntPtr v1 = new IntPtr(v2);
            // PtrToStringAnsi copies bytes up to the first null terminator into a new managed
            // string and returns null for a zero pointer.
            return Marshal.PtrToStringAnsi(v1);
        }

        /// <summary>
        /// Create an instance of an object that is the same type as this object.
        /// </summary>
        public unsafe vtkIterativeClosestPointTransform NewInstance()
        {
            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // Module1's second entry point produces another native object from the current one,
            // and the new address is wrapped below.
            global::vtkIterativeClosestPointTransform* v2 = Module1.vtkIterativeClosestPointTransformDotNet02(ret);
            IntPtr v1 = new IntPtr(v2);
            // Passing false gives the new wrapper the same second constructor argument that
            // SafeDownCast uses.
            return new vtkIterativeClosestPointTransform(v1, false);
        }

        /// <summary>
        /// Cheap implementation of Type information.
        /// </summary>
        public static unsafe vtkIterativeClosestPointTransform SafeDownCast(vtkObject o)
        {
            global::vtkObjectBase* cast = (global::vtkObjectBase*) o.GetNativePointer().ToPointer();
            // A null here throws, but a valid object of another type passes this check and fails
            // the next one instead.
            global::vtkObject* ret = Module1.vtkObjectDotNetSafeDownCast(cast);
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkIterativeClosestPointTransform* v2 = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) ret);
            // Here a type mismatch yields null rather than an exception, so callers must check the
            // result.
            if (v2 == null)
              return null;
            IntPtr v1 = new IntPtr(v2);
            return new vtkIterativeClosestPointTransform(v1, false);
        }

        /// <summary>
        /// Set/Get the source and target for the transformation.
        /// </summary>
        public unsafe void SetSource(vtkDataSet source)
        {
            // The argument is downcast to a dataset before this instance, so a wrong argument type
            // throws before this object is touched.
            global::vtkDataSet* arg1 = Module1.vtkDataSetDotNet03((global::vtkObjectBase*) (source.GetNativePointer().ToPointer()));
            if (arg1 == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            // Source and target go to separate entry points, the third and fourth, so either can
            // be replaced without resetting the other.
            Module1.vtkIterativeClosestPointTransformDotNet03(ret, arg1);
        }

        /// <summary>
        /// Set/Get the source and target for the transformation.
        /// </summary>
        public unsafe void SetTarget(vtkDataSet target)
        {
            global::vtkDataSet* arg1 = Module1.vtkDataSetDotNet03((global::vtkObjectBase*) (target.GetNativePointer().ToPointer()));
            if (arg1 == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkIterativeClosestPointTransformDotNet04(ret, arg1);
        }

        /// <summary>
        /// Set/Get the locator which holds source or target points.
        /// The CheckMeanDistance flag performs a sanity check. Could be usefull to 
        /// turn it off to craft Hausdorff distance based on ICP results 
        /// </summary>
        public unsafe void SetLocator(vtkCellLocator locator)
        {
            // The locator must downcast to a native cell locator; other locator types throw here.
            global::vtkCellLocator* arg1 = Module1.vtkCellLocatorDotNet03((global::vtkObjectBase*) (locator.GetNativePointer().ToPointer()));
            if (arg1 == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkIterativeClosestPointTransformDotNet05(ret, arg1);
        }

        /// <summary>
        /// Set / get the distance calculation mode
        /// </summary>
        public unsafe void SetMeanDistanceModeToRMS()
        {
            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // No value is passed; each mode setter has its own entry point, the sixth for RMS and
            // the seventh for absolute value.
            Module1.vtkIterativeClosestPointTransformDotNet06(ret);
        }

        /// <summary>
        /// Set / get the distance calculation mode
        /// </summary>
        public unsafe void SetMeanDistanceModeToAbsoluteValue()
        {
            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkIterativeClosestPointTransformDotNet07(ret);
        }

        public unsafe string GetMeanDistanceModeAsString()
        {
            global::vtkIterativeClosestPointTransform* ret = Module1.vtkIterativeClosestPointTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // Reports whichever mode the native object currently holds, including one set outside
            // these two setters.
            sbyte* v2 = Module1.vtkIterativeClosestPointTransformDotNet08(ret);
            IntPtr v1 = new IntPtr(v2);
            return Marshal.PtrToStringAnsi(v1);
        }

        /// <summary>
        /// Default constructor.
        /// </summary>
        public unsafe vtkIterativeClosestPointTransform() : base (false)
        {
          // b0 becomes true only after the native object is created and stored.
          bool b0 = false;
          try {
          IntPtr ret = new IntPtr((void*) Module1.vtkIterativeClosestPointTransformDotNet09());
          SetNativePointer(ret);
          b0 = true;
        } finally {
          // If the factory call or SetNativePointer throws, b0 is still false and the partly built
          // wrapper is disposed before the exception leaves the constructor.
          if (!b0)
            base.Dispose(true);
        }
        }

        public vtkIterativeClosestPointTransform(bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native address rather than creating one.
        /// </summary>
        public vtkIterativeClosestPointTransform(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void constructorHelper()
        {
        }

        /// <summary>
        /// Both branches hand the same disposing flag to the base class, which releases the wrapped
        /// native object.
        /// </summary>
        protected override void Dispose(bool A_0)
        {
            if (A_0) {
                try {
                } finally {
                    base.Dispose(true);
                }

            } else {
                base.Dispose(false);
            }
        }
    }
}
