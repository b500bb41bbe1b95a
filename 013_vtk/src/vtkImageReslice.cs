/*
 * Wraps a native image reslice filter and exposes its axes direction cosines and origin,
 * interpolation mode, background level, output defaults, interpolate flag and stencil. Each
 * instance method casts m_instance to the native reslice type and throws ApplicationException on
 * failure before forwarding its arguments. Array getters copy a fixed number of values into new
 * managed arrays, and GetStencil builds a new wrapper on every call. The static SafeDownCast
 * returns null when the object is a vtkObject of another native class. vtkImageFlip derives from
 * this wrapper and passes these casts.
 */
namespace vtk
{
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// The native pointer lives in the inherited m_instance; this class keeps no fields of its own.
    /// </summary>
    public class vtkImageReslice : vtkThreadedImageAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The name is read through the vtkObjectBase entry point after the reslice cast; for a
            // flip object this cast still succeeds.
            sbyte* className = global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)native);
            System.IntPtr classNamePtr = new global::System.IntPtr((void*)className);
            return Marshal.PtrToStringAnsi(classNamePtr);
        }

        public unsafe vtkImageReslice NewInstance()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Wraps the new native instance with bConst false.
            global::vtkImageReslice* instance = global::NativeMethods.vtkImageReslice_NewInstance(native);
            System.IntPtr instancePtr = new global::System.IntPtr((void*)instance);
            return new vtk.vtkImageReslice(instancePtr, false);
        }

        /// <summary>
        /// A null o throws at GetNativePointer, and a non-vtkObject throws ApplicationException at
        /// the first cast. A vtkObject that is not a reslice filter returns null instead of
        /// throwing.
        /// </summary>
        public new static unsafe vtkImageReslice SafeDownCast(vtkObject o)
        {
            System.IntPtr objectPtr = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObject* nativeObject = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)objectPtr.ToPointer());
            if (!(nativeObject != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)nativeObject);
            // Returning null here keeps a null native pointer from being wrapped; callers must
            // check for it.
            if (!(native != null))
            {
                return null;
            }

            System.IntPtr nativePtr = new global::System.IntPtr((void*)native);
            return new vtk.vtkImageReslice(nativePtr, false);
        }

        /// <summary>
        /// Takes the nine values as three triples, x0..x2, y0..y2 and z0..z2, in the order of the
        /// parameter names. No normalisation or orthogonality check happens in the wrapper.
        /// </summary>
        public unsafe void SetResliceAxesDirectionCosines(double x0, double x1, double x2, double y0, double y1, double y2, double z0, double z1, double z2)
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageReslice_SetResliceAxesDirectionCosines(native, x0, x1, x2, y0, y1, y2, z0, z1, z2);
        }

        public unsafe double[] GetResliceAxesDirectionCosines()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Exactly nine doubles are read from the native array, so it must hold at least nine
            // values.
            double* cosines = global::NativeMethods.vtkImageReslice_GetResliceAxesDirectionCosines(native);
            // The returned array is a snapshot; writing to it changes nothing native, so changes
            // must go back through SetResliceAxesDirectionCosines.
            double[] result = new double[9];
            for (int i = 0; i < 9; i++)
            {
                result[i] = cosines[i];
            }

            return result;
        }

        public unsafe void SetResliceAxesOrigin(double x, double y, double z)
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The three coordinates are forwarded separately, and GetResliceAxesOrigin reads them
            // back as a three-element copy.
            global::NativeMethods.vtkImageReslice_SetResliceAxesOrigin(native, x, y, z);
        }

        public unsafe double[] GetResliceAxesOrigin()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            double* origin = global::NativeMethods.vtkImageReslice_GetResliceAxesOrigin(native);
            // Three doubles are copied in native order; for example, after SetResliceAxesOrigin(1,
            // 2, 3) the array holds whatever the native side stored for those three slots.
            double[] result = new double[3];
            for (int i = 0; i < 3; i++)
            {
                result[i] = origin[i];
            }

            return result;
        }

        public unsafe void SetInterpolationModeToNearestNeighbor()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Each of the three mode setters is a separate native call with no argument, so the
            // mode is chosen by which method is called rather than by a value.
            global::NativeMethods.vtkImageReslice_SetInterpolationModeToNearestNeighbor(native);
        }

        public unsafe void SetInterpolationModeToLinear()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageReslice_SetInterpolationModeToLinear(native);
        }

        public unsafe void SetInterpolationModeToCubic()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageReslice_SetInterpolationModeToCubic(native);
        }

        public unsafe string GetInterpolationModeAsString()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The mode name is copied into a managed string; a null native pointer gives null.
            sbyte* modeName = global::NativeMethods.vtkImageReslice_GetInterpolationModeAsString(native);
            System.IntPtr modeNamePtr = new global::System.IntPtr((void*)modeName);
            return Marshal.PtrToStringAnsi(modeNamePtr);
        }

        public unsafe void SetBackgroundLevel(double v)
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The double is passed through unchanged; GetBackgroundLevel reads the native value
            // back.
            global::NativeMethods.vtkImageReslice_SetBackgroundLevel(native, v);
        }

        public unsafe double GetBackgroundLevel()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            return global::NativeMethods.vtkImageReslice_GetBackgroundLevel(native);
        }

        public unsafe void SetOutputSpacingToDefault()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Each ToDefault call resets one output setting on the native object; the three calls
            // are independent of each other here.
            global::NativeMethods.vtkImageReslice_SetOutputSpacingToDefault(native);
        }

        public unsafe void SetOutputOriginToDefault()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageReslice_SetOutputOriginToDefault(native);
        }

        public unsafe void SetOutputExtentToDefault()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageReslice_SetOutputExtentToDefault(native);
        }

        public unsafe void SetInterpolate(int t)
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Takes an int rather than a bool; the wrapper passes any value through without
            // clamping it.
            global::NativeMethods.vtkImageReslice_SetInterpolate(native, t);
        }

        public unsafe void InterpolateOn()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // InterpolateOn and InterpolateOff are separate native calls that take no argument, as
            // opposed to passing a value to SetInterpolate.
            global::NativeMethods.vtkImageReslice_InterpolateOn(native);
        }

        public unsafe void InterpolateOff()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::NativeMethods.vtkImageReslice_InterpolateOff(native);
        }

        public unsafe int GetInterpolate()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Returns the native int as is, so callers compare it against the int they set.
            return global::NativeMethods.vtkImageReslice_GetInterpolate(native);
        }

        /// <summary>
        /// Checks the stencil before this object, so a stencil that is not a native
        /// vtkImageStencilData throws before the reslice cast runs.
        /// </summary>
        public unsafe void SetStencil(vtk.vtkImageStencilData stencil)
        {
            // A null stencil throws NullReferenceException here, so this method cannot be used to
            // pass a null stencil to the native side.
            System.IntPtr stencilPtr = ((vtkObjectBase)stencil).GetNativePointer();
            global::vtkImageStencilData* nativeStencil = global::NativeMethods.vtkImageStencilData_SafeDownCast((global::vtkObjectBase*)stencilPtr.ToPointer());
            if (!(nativeStencil != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // Both pointers have passed their type checks before the native setter is called.
            global::NativeMethods.vtkImageReslice_SetStencil(native, nativeStencil);
        }

        public unsafe vtk.vtkImageStencilData GetStencil()
        {
            global::vtkImageReslice* native = global::NativeMethods.vtkImageReslice_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
            if (!(native != null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }

            // The native pointer is not checked before wrapping.
            global::vtkImageStencilData* nativeStencil = global::NativeMethods.vtkImageReslice_GetStencil(native);
            System.IntPtr stencilPtr = new global::System.IntPtr((void*)nativeStencil);
            // A fresh managed wrapper with bConst false is built on every call, so two calls give
            // different managed objects for the same native stencil.
            return new vtk.vtkImageStencilData(stencilPtr, false);
        }

        /// <summary>
        /// base(false) goes to the vtkThreadedImageAlgorithm donothing constructor; the native
        /// reslice object is created here.
        /// </summary>
        public unsafe vtkImageReslice() : 
                base(false)
        {
            // If native creation or SetNativePointer throws, the finally block disposes the partly
            // built wrapper and the exception still propagates.
            bool created = false;
            try
            {
                global::System.IntPtr native_ptr = new global::System.IntPtr((void*)global::NativeMethods.vtkImageReslice_New());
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

        /// <summary>
        /// vtkImageFlip's parameterless constructor reaches this constructor through base(false)
        /// before creating its own native object.
        /// </summary>
        public vtkImageReslice([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        /// <summary>
        /// Used by NewInstance, SafeDownCast and derived wrappers to wrap pointers returned from
        /// native calls.
        /// </summary>
        public vtkImageReslice(global::System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }

        private void Cleanup()
        {
        }

        /// <summary>
        /// Cleanup runs in try so base.Dispose(true) still runs if it throws; the finalizer path
        /// skips Cleanup and passes false straight to the base.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    this.Cleanup();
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
