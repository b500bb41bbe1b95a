/*
 * Wraps a native projected-hull point set for managed callers, keeping the native pointer in the
 * inherited m_instance. Every instance method first passes that pointer through Module1.bqg and
 * throws ApplicationException if the result is null. It then forwards its arguments to a Module1
 * function and returns that function's result unchanged. Apart from these null checks, no logic
 * runs in managed code. Objects come from the parameterless constructor, which asks Module1.bqi
 * for a new native object, or from NewInstance and SafeDownCast, which wrap a pointer that already
 * exists.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
    public class vtkPointsProjectedHull : vtkPoints {
        /// <summary>
        /// The pointer from Module1.vo is read as a null-terminated ANSI string and copied into a
        /// new managed string. A zero pointer makes Marshal.PtrToStringAnsi return null rather than
        /// throw.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr intPtr = new IntPtr(Module1.vo((global::vtkObjectBase*)nPtr));
            return Marshal.PtrToStringAnsi(intPtr);
        }
        /// <summary>
        /// Wraps the pointer returned by Module1.bqh with bConst false. Each call builds a new
        /// managed wrapper object.
        /// </summary>
        public unsafe vtkPointsProjectedHull NewInstance() {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPointsProjectedHull* nPtr_ret = Module1.bqh(nPtr);
            IntPtr intPtr = new IntPtr(nPtr_ret);
            return new vtkPointsProjectedHull(intPtr, false);
        }
        /// <summary>
        /// The two null checks end differently: a null from Module1.wj throws, while a null from
        /// Module1.bqg returns null to the caller. Passing a null o throws NullReferenceException
        /// at GetNativePointer, before any native call.
        /// </summary>
        public static unsafe vtkPointsProjectedHull SafeDownCast(vtkObject o) {
            global::vtkObject* nPtr = Module1.wj((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPointsProjectedHull* nPtr_ret = Module1.bqg((global::vtkObjectBase*)nPtr);
            if (nPtr_ret == null) {
                return null;
            }
            IntPtr intPtr = new IntPtr(nPtr_ret);
            return new vtkPointsProjectedHull(intPtr, false);
        }
        /// <summary>
        /// The four bounds are passed to Module1.bqj in the order given, and the integer result is
        /// returned as is.
        /// </summary>
        public unsafe int RectangleIntersectionX(double ymin, double ymax, double zmin, double zmax) {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqj(nPtr, ymin, ymax, zmin, zmax);
        }
        /// <summary>
        /// C# overload resolution picks this version when all four arguments are float, for example
        /// literals such as 0f and 1f. Mixing a double argument selects the double overload
        /// instead.
        /// </summary>
        public unsafe int RectangleIntersectionX(float ymin, float ymax, float zmin, float zmax) {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqj(nPtr, ymin, ymax, zmin, zmax);
        }
        /// <summary>
        /// R's pointer is checked before this object's pointer, so if both checks fail, the
        /// exception comes from R. A null R throws NullReferenceException before either check.
        /// </summary>
        public unsafe int RectangleIntersectionX(vtkPoints R) {
            global::vtkPoints* nPtr_1 = Module1.vh((global::vtkObjectBase*)R.GetNativePointer().ToPointer());
            if (nPtr_1 == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqj(nPtr, nPtr_1);
        }
        /// <summary>
        /// Same pattern as RectangleIntersectionX, but Module1.bqk receives the bounds in z-then-x
        /// order.
        /// </summary>
        public unsafe int RectangleIntersectionY(double zmin, double zmax, double xmin, double xmax) {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqk(nPtr, zmin, zmax, xmin, xmax);
        }
        public unsafe int RectangleIntersectionY(float zmin, float zmax, float xmin, float xmax) {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqk(nPtr, zmin, zmax, xmin, xmax);
        }
        /// <summary>
        /// As in the vtkPoints overload of RectangleIntersectionX, R is validated first and both
        /// native pointers go to Module1.bqk.
        /// </summary>
        public unsafe int RectangleIntersectionY(vtkPoints R) {
            global::vtkPoints* nPtr_1 = Module1.vh((global::vtkObjectBase*)R.GetNativePointer().ToPointer());
            if (nPtr_1 == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqk(nPtr, nPtr_1);
        }
        /// <summary>
        /// Bounds are passed to Module1.bql in x-then-y order.
        /// </summary>
        public unsafe int RectangleIntersectionZ(double xmin, double xmax, double ymin, double ymax) {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bql(nPtr, xmin, xmax, ymin, ymax);
        }
        public unsafe int RectangleIntersectionZ(float xmin, float xmax, float ymin, float ymax) {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bql(nPtr, xmin, xmax, ymin, ymax);
        }
        /// <summary>
        /// R is validated before this object, and both pointers are forwarded to Module1.bql.
        /// </summary>
        public unsafe int RectangleIntersectionZ(vtkPoints R) {
            global::vtkPoints* nPtr_1 = Module1.vh((global::vtkObjectBase*)R.GetNativePointer().ToPointer());
            if (nPtr_1 == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bql(nPtr, nPtr_1);
        }
        /// <summary>
        /// Each size getter calls its own Module1 function on every call; no value is cached in
        /// managed code.
        /// </summary>
        public unsafe int GetSizeCCWHullX() {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqp(nPtr);
        }
        public unsafe int GetSizeCCWHullY() {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqq(nPtr);
        }
        public unsafe int GetSizeCCWHullZ() {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.bqr(nPtr);
        }
        /// <summary>
        /// Nothing on the managed side changes here; the call only forwards the pointer to
        /// Module1.bqs.
        /// </summary>
        public unsafe void Update() {
            global::vtkPointsProjectedHull* nPtr = Module1.bqg((global::vtkObjectBase*)m_instance.ToPointer());
            if (nPtr == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.bqs(nPtr);
        }
        /// <summary>
        /// return_arg becomes true only after SetNativePointer succeeds. If Module1.bqi or
        /// SetNativePointer throws, the finally block runs base.Dispose(true) before the exception
        /// leaves the constructor.
        /// </summary>
        public unsafe vtkPointsProjectedHull() : base(false) {
            bool return_arg = false;
            try {
                global::vtkPointsProjectedHull* nativeResult = Module1.bqi();
                IntPtr nativePointer = new IntPtr(nativeResult);
                base.SetNativePointer(nativePointer);
                return_arg = true;
            } finally {
                if (!return_arg) {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Passes donothing straight to the base constructor; no Module1 function is called here.
        /// </summary>
        public vtkPointsProjectedHull([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {
        }
        /// <summary>
        /// Wraps an existing native pointer and forwards bConst to the base, as NewInstance and
        /// SafeDownCast do with false.
        /// </summary>
        public vtkPointsProjectedHull(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {
        }
        /// <summary>
        /// Both branches pass the same flag value on, so this behaves like base.Dispose(disposing);
        /// the class holds no fields of its own to release.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                base.Dispose(true);
            } else {
                base.Dispose(false);
            }
        }
    }
}
