/*
 * Gives managed code the vtkImageThreshold class, a subclass of vtkThreadedImageAlgorithm, whose
 * methods forward settings to the native object behind the inherited m_instance. Every instance
 * method here first passes m_instance through Module1.ahv and throws ApplicationException on zero.
 * It then makes a single Module1 call with the downcast pointer and any double arguments. The
 * threshold and value setters pass their doubles through unchanged. Each output type setter takes
 * no argument and selects its type only by which Module1 function it calls.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkImageThreshold : vtk.vtkThreadedImageAlgorithm
    {
        public unsafe string GetClassName()
        {
            global::vtkImageThreshold* nativeThis;
            // A zero from ahv stops the method here, so no native call below receives a zero
            // object pointer.
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Marshal.PtrToStringAnsi copies bytes up to the first null into a new managed string,
            // and a zero pointer returns null.
            return Marshal.PtrToStringAnsi((IntPtr)global::Module1.kp((global::vtkObjectBase*)nativeThis));
        }
        public unsafe vtk.vtkImageThreshold NewInstance()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from Module1.ahw is wrapped in a new managed object with false as the
            // second argument, so every call yields a distinct wrapper.
            return new vtk.vtkImageThreshold((IntPtr)global::Module1.ahw(((global::vtkImageThreshold*)nativeThis)), false);
        }
        public static unsafe vtk.vtkImageThreshold SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* nativeObject;
            // Module1.jy is applied to o's pointer first, and only a nonzero result is passed to
            // ahv for the new wrapper.
            if ((nativeObject = global::Module1.jy((global::vtkObjectBase*)o.GetNativePointer())) == (global::vtkObject*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return new vtk.vtkImageThreshold((IntPtr)global::Module1.ahv(((global::vtkObjectBase*)nativeObject)), false);
        }
        public unsafe void ThresholdByUpper(double thresh)
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // thresh is forwarded unchanged to Module1.aij, with no managed validation of its
            // range.
            global::Module1.aij(((global::vtkImageThreshold*)nativeThis), thresh);
        }
        public unsafe void ThresholdByLower(double thresh)
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The downcast pointer and thresh go to Module1.aik, a different function from the
            // upper variant, with thresh unchanged.
            global::Module1.aik(((global::vtkImageThreshold*)nativeThis), thresh);
        }
        public unsafe void ThresholdBetween(double lower, double upper)
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The managed side does not compare lower with upper, and both reach Module1.ail in
            // the order given. For example, ThresholdBetween(10, 5) passes 10 first and 5 second.
            global::Module1.ail(((global::vtkImageThreshold*)nativeThis), lower, upper);
        }
        public unsafe void SetInValue(double val)
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // val is handed unchanged to Module1.aim, and nothing on the managed side stores it.
            global::Module1.aim(((global::vtkImageThreshold*)nativeThis), val);
        }
        public unsafe void SetOutValue(double val)
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // val goes unchanged to Module1.ain, which is separate from the in-value call above.
            global::Module1.ain(((global::vtkImageThreshold*)nativeThis), val);
        }
        /// <summary>
        /// Each of the eleven SetOutputScalarTypeTo methods has the same check and differs only in
        /// the Module1 function it calls, so adding a type means adding a method rather than
        /// passing a value.
        /// </summary>
        public unsafe void SetOutputScalarTypeToDouble()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The call passes only the downcast pointer, and Module1.ahx is this method's own
            // function.
            global::Module1.ahx(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToFloat()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only the object pointer crosses to Module1.ahy, so any type choice is fixed by the
            // function called.
            global::Module1.ahy(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToLong()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.ahz receives just the pointer, with no type code from the managed side.
            global::Module1.ahz(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToUnsignedLong()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Forwards to Module1.aia with no argument beyond the downcast pointer.
            global::Module1.aia(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToInt()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.aib receives only the pointer, matching the other type setters.
            global::Module1.aib(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToUnsignedInt()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only the downcast pointer crosses to Module1.aic.
            global::Module1.aic(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToShort()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.aid is called with the pointer alone.
            global::Module1.aid(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToUnsignedShort()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer alone is passed to Module1.aie.
            global::Module1.aie(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToChar()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.aif is this method's function, and it gets only the pointer.
            global::Module1.aif(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToSignedChar()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Forwards the pointer alone to Module1.aig, which is distinct from the Char and
            // UnsignedChar variants.
            global::Module1.aig(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe void SetOutputScalarTypeToUnsignedChar()
        {
            global::vtkImageThreshold* nativeThis;
            if ((nativeThis = global::Module1.ahv((global::vtkObjectBase*)m_instance)) == (global::vtkImageThreshold*)IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.aih receives only the downcast pointer.
            global::Module1.aih(((global::vtkImageThreshold*)nativeThis));
        }
        public unsafe vtkImageThreshold() : base(false)
        {
            // If aii or SetNativePointer throws, constructed stays false and the finally block
            // disposes the object before the exception reaches the caller.
            bool constructed = false;
            try
            {
                SetNativePointer((IntPtr)global::Module1.aii());
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    Dispose(true);
                }
            }
        }
        public vtkImageThreshold(bool donothing) : base(donothing)
        {
        }

        public vtkImageThreshold(IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    // Because finally still runs, disposing calls end after base.Dispose(true),
                    // and only non-disposing calls reach base.Dispose(false) below.
                    return;
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            base.Dispose(false);
        }
    }
}
