/*
 * Lets managed code drive a native polydata algorithm that keeps a set of planes. The planes are
 * added one by one, replaced by index, cleared, copied from a vtkPlanes object or added in preset
 * groups, and GenerateHull builds polygon data from them within given bounds. Each method resolves
 * m_instance to the native vtkHull through an ext downcast and throws ApplicationException when
 * that gives zero, then forwards its arguments unchanged. Methods taking another wrapper check
 * that argument's native pointer before their own. The native call order is therefore the caller's
 * order, and plane changes made before GenerateHull are the ones it sees.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkHull : vtkPolyDataAlgorithm
    {


        #region Methods

        /// <summary>
        /// Returns the native class name copied into a managed string, or null if the native
        /// pointer is zero.
        /// </summary>
        public string GetClassName()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                sbyte* tmp = ext.vtkHull_GetClassName(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            string retVal = Marshal.PtrToStringAnsi(pointer);

            return retVal;
        }


        /// <summary>
        /// Wraps whatever the native NewInstance returns with bConst false; no zero check is made
        /// on that pointer.
        /// </summary>
        public vtkHull NewInstance()
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull* tmp = ext.vtkHull_NewInstance(ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHull retVal = new vtkHull(pointer, false);

            return retVal;
        }


        /// <summary>
        /// The first downcast rejects pointers that are not a native vtkObject, and a null o fails
        /// earlier at GetNativePointer.
        /// </summary>
        public static vtkHull SafeDownCast(vtkObject o)
        {
            IntPtr pointer;
            unsafe
            {
                // to native pointer
                IntPtr tmpPtr = o.GetNativePointer();
                ext.vtkObject* ptr = ext.Downcast_vtkObject((ext.vtkObjectBase*)tmpPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // Not checked for zero, so a vtkObject of another class yields a vtkHull wrapper
                // around a zero pointer.
                ext.vtkHull* tmp = ext.Downcast_vtkHull((ext.vtkObjectBase*)ptr);

                pointer = new IntPtr((void*)tmp);
            }
            vtkHull retVal = new vtkHull(pointer, false);

            return retVal;
        }


        /// <summary>
        /// Clears the native plane set in one call; the managed wrapper keeps no copy of the planes
        /// to clear.
        /// </summary>
        public void RemoveAllPlanes()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_RemoveAllPlanes_01(ptr);
            }
        }


        /// <summary>
        /// The four-coefficient form forwards A, B, C and D to native entry _01 and returns its int
        /// result unchanged, without interpreting it.
        /// </summary>
        public int AddPlane(double A, double B, double C, double D)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                int retVal = ext.vtkHull_AddPlane_01(ptr, A, B, C, D);
                return retVal;
            }

        }
        /// <summary>
        /// The three-coefficient form goes to a different native entry, _02, so the two overloads
        /// are not routed through one another.
        /// </summary>
        public int AddPlane(double A, double B, double C)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                int retVal = ext.vtkHull_AddPlane_02(ptr, A, B, C);
                return retVal;
            }

        }

        /// <summary>
        /// Index i is passed through without any range check here; any bounds handling is left to
        /// the native call.
        /// </summary>
        public void SetPlane(int i, double A, double B, double C, double D)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_SetPlane_01(ptr, i, A, B, C, D);
            }
        }
        /// <summary>
        /// Same as the four-coefficient SetPlane but routed to native entry _02 with only A, B and
        /// C.
        /// </summary>
        public void SetPlane(int i, double A, double B, double C)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_SetPlane_02(ptr, i, A, B, C);
            }
        }

        /// <summary>
        /// Copies or links the planes of a vtkPlanes object into this hull; the argument is
        /// validated before this object, so a bad argument is reported first.
        /// </summary>
        public void SetPlanes(vtkPlanes planes)
        {
            // to native pointer
            unsafe
            {
                // A null planes throws NullReferenceException here, before any native call is
                // made.
                IntPtr ptrPtr0 = planes.GetNativePointer();
                ext.vtkPlanes* ptr0 = ext.Downcast_vtkPlanes((ext.vtkObjectBase*)ptrPtr0.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr0)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // m_instance is copied to a local before the downcast, matching the argument
                // handling above.
                IntPtr ptrPtr = m_instance;
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)ptrPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_SetPlanes(ptr, ptr0);
            }
        }

        /// <summary>
        /// Adds a preset group of planes to the existing set with a single native call; it takes no
        /// arguments and returns nothing.
        /// </summary>
        public void AddCubeVertexPlanes()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_AddCubeVertexPlanes(ptr);
            }
        }


        public void AddCubeEdgePlanes()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_AddCubeEdgePlanes(ptr);
            }
        }


        public void AddCubeFacePlanes()
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_AddCubeFacePlanes(ptr);
            }
        }


        /// <summary>
        /// level goes to the native call unchanged, with no range check in managed code.
        /// </summary>
        public void AddRecursiveSpherePlanes(int level)
        {
            // to native pointer
            unsafe
            {
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)m_instance.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                ext.vtkHull_AddRecursiveSpherePlanes(ptr, level);
            }
        }


        /// <summary>
        /// Runs the hull computation into pd using the six bounds; pd is validated before this
        /// object, and a null pd throws at GetNativePointer.
        /// </summary>
        public void GenerateHull(vtkPolyData pd, double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
        {
            // to native pointer
            unsafe
            {
                IntPtr ptrPtr0 = pd.GetNativePointer();
                ext.vtkPolyData* ptr0 = ext.Downcast_vtkPolyData((ext.vtkObjectBase*)ptrPtr0.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr0)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                IntPtr ptrPtr = m_instance;
                ext.vtkHull* ptr = ext.Downcast_vtkHull((ext.vtkObjectBase*)ptrPtr.ToPointer());
                if (IntPtr.Zero == (System.IntPtr)ptr)
                    throw new ApplicationException("Could not downcast pointer to native class.");

                // The bounds are passed in pairs per axis, minimum then maximum: xmin, xmax, ymin,
                // ymax, zmin, zmax.
                ext.vtkHull_GenerateHull(ptr, ptr0, xmin, xmax, ymin, ymax, zmin, zmax);
            }
        }

        #endregion

        #region Life Cycle

        /// <summary>
        /// Creates the native object after base(false) and registers it; if either step throws, the
        /// finally block disposes the wrapper before the exception propagates.
        /// </summary>
        public vtkHull()
            : base(false)
        {
            bool ok = false;
            try
            {
                unsafe
                {
                    IntPtr tmpPtr = new IntPtr((void*)ext.vtkHull_New());
                    this.SetNativePointer(tmpPtr);
                }
                ok = true;
            }
            finally
            {
                if (!ok) Dispose(true);
            }
        }


        public vtkHull(bool donothing)
            : base(donothing)
        { }

        public vtkHull(IntPtr native, bool bConst)
            : base(native, bConst)
        {}
        #endregion

        #region Helper methods

        private void __AutoDocMethod()
        {
        }

        #endregion

        #region IDispose

        /// <summary>
        /// Adds no cleanup of its own, and base.Dispose runs in finally for both the explicit and
        /// the finalizer path.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                    // called via myClass.Dispose(); 
                    // OR called via using with new({})
                }
                else
                {
                    // called via finalizer only
                    // you cannot rely on any managed objects beyond this point.
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }


        #endregion
    }
}
