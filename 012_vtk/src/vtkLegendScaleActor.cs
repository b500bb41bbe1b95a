using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Managed wrapper over a native vtkLegendScaleActor. Label mode and axis and annotation
    /// visibility are held natively. Each member downcasts m_instance first and throws
    /// ApplicationException on a null result.
    /// </summary>
    public class vtkLegendScaleActor : vtkProp
    {
        /// <summary>
        /// Return the name of this class.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            sbyte* v2 = Module1.vtkObjectBaseDotNet03((global::vtkObjectBase*) (ret));
            IntPtr v1 = new IntPtr(v2);
            // The native class name is copied into a managed string; a zero pointer gives null.
            return Marshal.PtrToStringAnsi(v1);
        }

        /// <summary>
        /// Create an instance of an object that is the same type as this object.
        /// </summary>
        public unsafe vtkLegendScaleActor NewInstance()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkLegendScaleActor* v2 = Module1.vtkLegendScaleActorDotNet02(ret);
            IntPtr v1 = new IntPtr(v2);
            return new vtkLegendScaleActor(v1, false);
        }

        /// <summary>
        /// Cheap implementation of Type information.
        /// </summary>
        public static unsafe vtkLegendScaleActor SafeDownCast(vtkObject o)
        {
            // A null o throws NullReferenceException here. A non-vtkObject native pointer throws
            // ApplicationException on the next check.
            global::vtkObjectBase* cast = (global::vtkObjectBase*) o.GetNativePointer().ToPointer();
            global::vtkObject* ret = Module1.vtkObjectDotNetSafeDownCast(cast);
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkLegendScaleActor* v2 = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) ret);
            IntPtr v1 = new IntPtr(v2);
            return new vtkLegendScaleActor(v1, false);
        }

        /// <summary>
        /// Display distance or x-y coordinates of the scaled axes
        /// when moving the mouse. Specifying a distance type only takes
        /// effect when the camera is in parallel mode; if in perspective
        /// mode, x-y coordinates are displayed.
        /// </summary>
        public unsafe void SetLabelModeToDistance()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The mode is forwarded whatever the camera's projection is. This wrapper does no
            // projection check.
            Module1.vtkLegendScaleActorDotNet03(ret);
        }

        /// <summary>
        /// Display distance or x-y coordinates of the scaled axes
        /// when moving the mouse. Specifying a distance type only takes
        /// effect when the camera is in parallel mode; if in perspective
        /// mode, x-y coordinates are displayed.
        /// </summary>
        public unsafe void SetLabelModeToXYCoordinates()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkLegendScaleActorDotNet04(ret);
        }

        /// <summary>
        /// Convenience method to turn all axes on at once.
        /// </summary>
        public unsafe void AllAxesOn()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // A single native call switches every axis; no per-axis call is made from here.
            Module1.vtkLegendScaleActorDotNet05(ret);
        }

        /// <summary>
        /// Convenience method to turn all axes off at once.
        /// </summary>
        public unsafe void AllAxesOff()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkLegendScaleActorDotNet06(ret);
        }

        /// <summary>
        /// Convenience method to turn all annotations on at once.
        /// </summary>
        public unsafe void AllAnnotationsOn()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // A single native call switches every annotation, as AllAxesOn does for axes.
            Module1.vtkLegendScaleActorDotNet07(ret);
        }

        /// <summary>
        /// Convenience method to turn all annotations off at once.
        /// </summary>
        public unsafe void AllAnnotationsOff()
        {
            global::vtkLegendScaleActor* ret = Module1.vtkLegendScaleActorDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkLegendScaleActorDotNet08(ret);
        }

        /// <summary>
        /// Instantiate object
        /// </summary>
        public unsafe vtkLegendScaleActor() : base (false)
        {
          bool b0 = false;
          try {
          // b0 turns true only once the native actor is attached. Otherwise the finally disposes
          // the wrapper before the exception escapes.
          IntPtr ret = new IntPtr((void*) Module1.vtkLegendScaleActorDotNet09());
          SetNativePointer(ret);
          b0 = true;
        } finally {
          if (!b0)
            base.Dispose(true);
        }
        }

        public vtkLegendScaleActor(bool donothing) : base(donothing)
        {
        }

        public vtkLegendScaleActor(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void constructorHelper()
        {
        }

        /// <summary>
        /// A_0 is passed to base.Dispose unchanged. On the true path the finally makes the call run
        /// even if the try block throws.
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
