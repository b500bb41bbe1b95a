using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Managed wrapper over a native vtkLandmarkTransform. The landmark sets and mode are held
    /// natively. Each member downcasts m_instance first and throws ApplicationException if it is
    /// null.
    /// </summary>
    public class vtkLandmarkTransform : vtkLinearTransform
    {
        /// <summary>
        /// Return the name of this class.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            sbyte* v2 = Module1.vtkObjectBaseDotNet03((global::vtkObjectBase*) (ret));
            IntPtr v1 = new IntPtr(v2);
            return Marshal.PtrToStringAnsi(v1);
        }

        /// <summary>
        /// Create an instance of an object that is the same type as this object.
        /// </summary>
        public unsafe vtkLandmarkTransform NewInstance()
        {
            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // Creates a separate native object. No landmarks or mode from this one are passed to
            // it here.
            global::vtkLandmarkTransform* v2 = Module1.vtkLandmarkTransformDotNet02(ret);
            IntPtr v1 = new IntPtr(v2);
            return new vtkLandmarkTransform(v1, false);
        }

        /// <summary>
        /// Cheap implementation of Type information.
        /// </summary>
        public static unsafe vtkLandmarkTransform SafeDownCast(vtkObject o)
        {
            // A null o throws NullReferenceException. A failed native cast throws
            // ApplicationException rather than returning null.
            global::vtkObjectBase* cast = (global::vtkObjectBase*) o.GetNativePointer().ToPointer();
            global::vtkObject* ret = Module1.vtkObjectDotNetSafeDownCast(cast);
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkLandmarkTransform* v2 = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) ret);
            IntPtr v1 = new IntPtr(v2);
            return new vtkLandmarkTransform(v1, false);
        }

        /// <summary>
        /// Set the source and target landmarks.  Remember, this
        /// specifies the transformation from target to source.
        /// Therefore you must provide the source and target
        /// landmarks in opposite orders.
        /// </summary>
        public unsafe void SetSourceLandmarks(vtkPoints points)
        {
            // The points are converted before the transform, so a null or non-vtkPoints argument
            // throws before the native transform is changed. The wrapper does not compare source
            // and target point counts.
            global::vtkPoints* arg1 = Module1.vtkPointsDotNet03((global::vtkObjectBase*) (points.GetNativePointer().ToPointer()));
            if (arg1 == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkLandmarkTransformDotNet03(ret, arg1);
        }

        /// <summary>
        /// Set the source and target landmarks.  Remember, this
        /// specifies the transformation from target to source.
        /// Therefore you must provide the source and target
        /// landmarks in opposite orders.
        /// </summary>
        public unsafe void SetTargetLandmarks(vtkPoints points)
        {
            // Same checks as SetSourceLandmarks. Giving the two sets in the order the summary asks
            // for is left to the caller.
            global::vtkPoints* arg1 = Module1.vtkPointsDotNet03((global::vtkObjectBase*) (points.GetNativePointer().ToPointer()));
            if (arg1 == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkLandmarkTransformDotNet04(ret, arg1);
        }

        /// <summary>
        /// Set the transformation mode to rigid body ("Euclidean"),
        /// similarity, or affine.  The default is "Euclidean".
        /// </summary>
        public unsafe void SetModeToRigidBody()
        {
            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // Each mode setter takes no argument and calls its own native entry point.
            // GetModeAsString reads the result back as text.
            Module1.vtkLandmarkTransformDotNet05(ret);
        }

        /// <summary>
        /// Set the transformation mode to rigid body ("Euclidean"),
        /// similarity, or affine.  The default is "Euclidean".
        /// </summary>
        public unsafe void SetModeToSimilarity()
        {
            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkLandmarkTransformDotNet06(ret);
        }

        /// <summary>
        /// Set the transformation mode to rigid body ("Euclidean"),
        /// similarity, or affine.  The default is "Euclidean".
        /// </summary>
        public unsafe void SetModeToAffine()
        {
            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkLandmarkTransformDotNet07(ret);
        }

        public unsafe string GetModeAsString()
        {
            global::vtkLandmarkTransform* ret = Module1.vtkLandmarkTransformDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            sbyte* v2 = Module1.vtkLandmarkTransformDotNet08(ret);
            IntPtr v1 = new IntPtr(v2);
            return Marshal.PtrToStringAnsi(v1);
        }

        /// <summary>
        /// Default constructor. Create an identity transformation.
        /// </summary>
        public unsafe vtkLandmarkTransform() : base (false)
        {
          bool b0 = false;
          try {
          // If creating or attaching the native object throws, b0 stays false and the finally
          // disposes the wrapper.
          IntPtr ret = new IntPtr((void*) Module1.vtkLandmarkTransformDotNet09());
          SetNativePointer(ret);
          b0 = true;
        } finally {
          if (!b0)
            base.Dispose(true);
        }
        }

        public vtkLandmarkTransform(bool donothing) : base(donothing)
        {
        }

        public vtkLandmarkTransform(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void constructorHelper()
        {
        }

        protected override void Dispose(bool A_0)
        {
            if (A_0) {
                try {
                     // constructorHelper runs inside the try, so base.Dispose(true) in the finally
                     // still runs if it throws.
                     constructorHelper();
                } finally {
                    base.Dispose(true);
                }

            } else {
                base.Dispose(false);
            }
        }
    }
}
