using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Managed wrapper over a native vtkImplicitModeller. The wrapper keeps no model state of its
    /// own: everything lives in the native object reached through m_instance. Every member first
    /// converts m_instance to the native type and throws ApplicationException if that gives null,
    /// so nothing is forwarded through a pointer of the wrong type.
    /// </summary>
    public class vtkImplicitModeller : vtkImageAlgorithm
    {
        /// <summary>
        /// Return the name of this class.
        /// </summary>
        public unsafe string GetClassName()
        {
            // The conversion is repeated on every call rather than cached, so each member checks
            // the current native pointer on its own.
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The native call returns a pointer to a null-terminated ANSI string held by the
            // native side.
            sbyte* v2 = Module1.vtkObjectBaseDotNet03((global::vtkObjectBase*) (ret));
            IntPtr v1 = new IntPtr(v2);
            // PtrToStringAnsi copies the characters into a new managed string, so the result does
            // not depend on the native buffer afterwards. A zero pointer gives null.
            return Marshal.PtrToStringAnsi(v1);
        }

        /// <summary>
        /// Create an instance of an object that is the same type as this object.
        /// </summary>
        public unsafe vtkImplicitModeller NewInstance()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The native call creates a separate object of the same native type. The wrapper built
            // below holds that new pointer, not this object's.
            global::vtkImplicitModeller* v2 = Module1.vtkImplicitModellerDotNet02(ret);
            IntPtr v1 = new IntPtr(v2);
            return new vtkImplicitModeller(v1, false);
        }

        /// <summary>
        /// Cheap implementation of Type information.
        /// </summary>
        public static unsafe vtkImplicitModeller SafeDownCast(vtkObject o)
        {
            // o must not be null. GetNativePointer is called on it directly, so a null argument
            // throws NullReferenceException before any native call.
            global::vtkObjectBase* cast = (global::vtkObjectBase*) o.GetNativePointer().ToPointer();
            // This check only shows the pointer is a native vtkObject; the cast to
            // vtkImplicitModeller follows. A failed check returns null.
            global::vtkObject* ret = Module1.vtkObjectDotNetSafeDownCast(cast);
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkImplicitModeller* v2 = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) ret);
            if (v2 == null)
              return null;
            IntPtr v1 = new IntPtr(v2);
            return new vtkImplicitModeller(v1, false);
        }

        /// <summary>
        /// Internally called method to figure out bounds
        /// </summary>
        public unsafe double ComputeModelBounds(vtkDataSet inputNULL)
        {
            // The argument is converted before this object, so a wrong-typed input throws before
            // the native model is reached. Despite the parameter name, a null inputNULL is
            // dereferenced here and throws NullReferenceException, so a native null is never
            // passed on.
            global::vtkDataSet* arg1 = Module1.vtkDataSetDotNet03((global::vtkObjectBase*) (inputNULL.GetNativePointer().ToPointer()));
            if (arg1 == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            // The bounds value comes straight from the native method and is not cached in the
            // wrapper.
            return Module1.vtkImplicitModellerDotNet23(ret, arg1);
        }

        /// <summary>
        /// Convenience method to set the i-j-k dimensions of the
        /// implicit model. Prefereable to set SampleDimensions as three-vector.
        /// </summary>
        public unsafe void SetSampleDimensions(int i, int j, int k)
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The three counts are forwarded unchecked. Zero or negative values reach the native
            // object as given.
            Module1.vtkImplicitModellerDotNet03(ret, i, j, k);
        }

        /// <summary>
        /// Control the distance value added to cap the end of any
        /// open lines or polygons. This also controls how the unsigned distance function
        /// is capped when the input is closed. Capping is necessary to insure proper
        /// interior/exterior determination. The CapValue is the distance the cap
        /// extends from the input dataset. The default value is
        /// 10x the diagonal of the bounding box of the input.
        /// </summary>
        public unsafe void SetCapValue(double value)
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // No range check is made here; the value is forwarded as is.
            Module1.vtkImplicitModellerDotNet04(ret, value);
        }

        /// <summary>
        /// Control the algorithm used to process each primitive in the input.
        /// </summary>
        public unsafe void SetProcessModeToPerVoxel()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The two process-mode setters differ only in the native entry point they call. The
            // current mode can be read back as text with GetProcessModeAsString.
            Module1.vtkImplicitModellerDotNet05(ret);
        }

        /// <summary>
        /// Control the algorithm used to process each primitive in the input.
        /// </summary>
        public unsafe void SetProcessModeToPerCell()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet06(ret);
        }

        /// <summary>
        /// Reads the process mode as a name. The native text is copied into a managed string that
        /// the caller owns.
        /// </summary>
        public unsafe string GetProcessModeAsString()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            sbyte* v2 = Module1.vtkImplicitModellerDotNet07(ret);
            IntPtr v1 = new IntPtr(v2);
            return Marshal.PtrToStringAnsi(v1);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarType(int type)
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The type code is forwarded without validation, so an unsupported code reaches the
            // native object unchanged. The named setters below pick a type without a code.
            Module1.vtkImplicitModellerDotNet08(ret, type);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToFloat()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // Each named scalar-type setter takes no argument and calls its own native entry
            // point, so no out-of-range code can be passed through them.
            Module1.vtkImplicitModellerDotNet09(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToDouble()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet10(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToInt()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet11(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToUnsignedInt()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet12(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToLong()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet13(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToUnsignedLong()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet14(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToShort()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet15(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToUnsignedShort()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet16(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToUnsignedChar()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet17(ret);
        }

        /// <summary>
        /// Method to set the output scalar type of the
        /// implicit model. This method can be used to set the output scalar type
        /// (i.e., type of values representing the implicit function).
        /// To combine multiple inputs into a single output, the output scalar type
        /// must be float (the default) or double.  Otherwise, the output type can be
        /// short, unsigned short, unsigned char, or char. Be aware that specifying
        /// a scalar type not able to handle the range of data
        /// may produce erroneous results due to truncation, overflow, and/or underflow.
        /// </summary>
        public unsafe void SetOutputScalarTypeToChar()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            Module1.vtkImplicitModellerDotNet18(ret);
        }

        /// <summary>
        /// Methods to build an implicit model incrementally.  Use StartAppend(),
        /// Append() and EndAppend() to append multiple data sets together into a
        /// single, contiguous implicit model.
        /// </summary>
        public unsafe void StartAppend()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // This wrapper does not enforce the StartAppend, Append, EndAppend order. Calls made
            // out of order reach the native object exactly as made.
            Module1.vtkImplicitModellerDotNet19(ret);
        }

        /// <summary>
        /// Methods to build an implicit model incrementally.  Use StartAppend(),
        /// Append() and EndAppend() to append multiple data sets together into a
        /// single, contiguous implicit model.
        /// </summary>
        public unsafe void Append(vtkDataSet input)
        {
            // The input is converted before the model, so a wrong-typed input throws without
            // touching the model. A null input throws NullReferenceException on this line.
            global::vtkDataSet* arg1 = Module1.vtkDataSetDotNet03((global::vtkObjectBase*) (input.GetNativePointer().ToPointer()));
            if (arg1 == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.vtkImplicitModellerDotNet20(ret, arg1);
        }

        /// <summary>
        /// Methods to build an implicit model incrementally.  Use StartAppend(),
        /// Append() and EndAppend() to append multiple data sets together into a
        /// single, contiguous implicit model.
        /// </summary>
        public unsafe void EndAppend()
        {
            global::vtkImplicitModeller* ret = Module1.vtkImplicitModellerDotNet((global::vtkObjectBase*) m_instance.ToPointer());
            if (ret == null)
              throw new ApplicationException("Could not downcast pointer to native class.");

            // The wrapper keeps no record of whether StartAppend was called before this.
            Module1.vtkImplicitModellerDotNet21(ret);
        }

        /// <summary>
        /// Default constructor.
        /// </summary>
        public unsafe vtkImplicitModeller() : base (false)
        {
          // b0 becomes true only after SetNativePointer returns. If creating or attaching the
          // native object throws, the finally disposes the half-built wrapper before the exception
          // leaves the constructor.
          bool b0 = false;
          try {
          // The base was constructed with false; the native object is created here and attached on
          // the next line.
          IntPtr ret = new IntPtr((void*) Module1.vtkImplicitModellerDotNet22());
          SetNativePointer(ret);
          b0 = true;
        } finally {
          if (!b0)
            base.Dispose(true);
        }
        }

        /// <summary>
        /// Passes the flag to the base constructor and creates no native object itself.
        /// </summary>
        public vtkImplicitModeller(bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer without creating a native object. NewInstance and
        /// SafeDownCast build their results through this constructor.
        /// </summary>
        public vtkImplicitModeller(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        private void constructorHelper()
        {
        }

        /// <summary>
        /// A_0 is passed to base.Dispose unchanged. On the true path the call sits in a finally, so
        /// it still runs if the try block throws.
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
