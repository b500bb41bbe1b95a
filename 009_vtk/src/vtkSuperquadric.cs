/*
 * Wraps a native superquadric object in a managed vtkImplicitFunction subclass. Each instance
 * holds its native pointer in m_instance. Every method first passes that pointer through
 * Module1.cem and throws ApplicationException if the result is null, then forwards the call and
 * its arguments to a Module1 function. Results come back as a double, an ANSI string, or a new
 * managed wrapper around a returned pointer. The default constructor attaches a newly returned
 * native pointer, and Dispose hands cleanup to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkSuperquadric : vtkImplicitFunction
    {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the native characters into a new managed string, up to
        /// the first zero byte. Because the method is declared new rather than override, it is
        /// chosen only when the caller's static type is vtkSuperquadric.
        /// </summary>
        public new string GetClassName()
        {
            unsafe
            {
                global::vtkSuperquadric* arg0 = (global::vtkSuperquadric*)(m_instance.ToPointer());
                global::vtkSuperquadric* op;
                op = Module1.cem((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret;
                ret = Module1.vo((global::vtkObjectBase*)(op));
                IntPtr ip = new IntPtr(ret);
                string ret2 = Marshal.PtrToStringAnsi(ip);
                return ret2;
            }
        }
        /// <summary>
        /// Wraps the pointer returned by Module1.cen for this object in a fresh vtkSuperquadric,
        /// passing bConst false. Every call builds a separate managed object, so two results are
        /// never reference-equal.
        /// </summary>
        public new vtkSuperquadric NewInstance()
        {
            unsafe
            {
                global::vtkSuperquadric* arg0 = (global::vtkSuperquadric*)(m_instance.ToPointer());
                global::vtkSuperquadric* op;
                op = Module1.cem((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkSuperquadric* ret;
                ret = Module1.cen(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkSuperquadric(ip, false);
            }
        }

        /// <summary>
        /// Accepts any vtkObject and passes its native pointer to Module1.wj, throwing if that
        /// yields null. The result then goes through the same Module1.cem call the instance methods
        /// use before it is wrapped. A null o throws NullReferenceException at GetNativePointer
        /// before any native call.
        /// </summary>
        public static vtkSuperquadric SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* arg01 = (global::vtkObject*)(o.GetNativePointer().ToPointer());
                global::vtkObject* op;
                op = Module1.wj((global::vtkObjectBase*)(arg01));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkSuperquadric* ret;
                ret = Module1.cem((global::vtkObjectBase*)(op));
                IntPtr ip = new IntPtr(ret);
                return new vtkSuperquadric(ip, false);
            }
        }
        /// <summary>
        /// The three coordinates reach Module1.ceo unchanged, and its double is returned as is. No
        /// range check happens on the managed side.
        /// </summary>
        public double EvaluateFunction(double x, double y, double z)
        {
            unsafe
            {
                global::vtkSuperquadric* arg0 = (global::vtkSuperquadric*)(m_instance.ToPointer());
                global::vtkSuperquadric* op;
                op = Module1.cem((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                double ret;
                ret = Module1.ceo(op, x, y, z);
                return ret;
            }
        }
        /// <summary>
        /// Forwards e unchanged to Module1.ceq and returns nothing, so the caller cannot tell from
        /// here whether the value was accepted.
        /// </summary>
        public void SetPhiRoundness(double e)
        {
            unsafe
            {
                global::vtkSuperquadric* arg0 = (global::vtkSuperquadric*)(m_instance.ToPointer());
                global::vtkSuperquadric* op;
                op = Module1.cem((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.ceq(op, e);
            }
        }
        /// <summary>
        /// Same path as SetPhiRoundness but goes to Module1.cer. The two roundness values are
        /// therefore set by separate calls, and on the managed side neither touches the other.
        /// </summary>
        public void SetThetaRoundness(double e)
        {
            unsafe
            {
                global::vtkSuperquadric* arg0 = (global::vtkSuperquadric*)(m_instance.ToPointer());
                global::vtkSuperquadric* op;
                op = Module1.cem((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cer(op, e);
            }
        }
        /// <summary>
        /// base(false) runs first, then the pointer from Module1.cep becomes this wrapper's native
        /// pointer. If that call or SetNativePointer throws, success stays false and the finally
        /// block disposes the half-built wrapper before the exception leaves the constructor.
        /// </summary>
        public vtkSuperquadric()
            : base(false)
        {
            unsafe
            {
                bool success = false;
                try
                {
                    IntPtr form;
                    form = new IntPtr(Module1.cep());
                    SetNativePointer(form);
                    success = true;
                }

                finally
                {
                    if (!success)
                    {
                        base.Dispose(true);
                    }
                }
            }
        }
        /// <summary>
        /// Passes donothing straight to the base constructor and attaches no native pointer here.
        /// </summary>
        public vtkSuperquadric(
            [MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>
        /// Wraps a native pointer that already exists; NewInstance and SafeDownCast call it with
        /// bConst false.
        /// </summary>
        public vtkSuperquadric(
            IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        private void ReleaseManagedResources()
        {
        }
        /// <summary>
        /// With disposing true, base.Dispose(true) sits in a finally block so it runs even if the
        /// try body throws. With disposing false, control goes straight to base.Dispose(false).
        /// </summary>
        protected override void Dispose(
            [MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    {
                    }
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
