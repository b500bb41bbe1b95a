/*
 * Managed wrappers for vtkAbstractPointLocator and vtkPointSet follow one pattern. Each call reads
 * the stored m_instance pointer, passes it through a Module1 conversion, throws
 * ApplicationException if that yields zero, and then forwards its arguments to another Module1
 * function. Queries return the native result directly, GetClassName turns a native ANSI string
 * into a managed string, and NewInstance wraps the returned native pointer in a fresh managed
 * object. Parameterless constructors obtain a native pointer from Module1 and store it through
 * SetNativePointer, and disposal runs an empty managed-release step before handing off to the base
 * class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Holds no state of its own; every member works through the m_instance pointer kept by
    /// vtkLocator.
    /// </summary>
    public class vtkAbstractPointLocator : vtkLocator
    {
        public unsafe string GetClassName()
        {
            global::vtkAbstractPointLocator* nativeLocator;
            IntPtr namePointer;
            sbyte* nativeName;
            IntPtr instance = this.m_instance;
            // The conversion is repeated on every call rather than cached, so each method sees
            // whatever pointer m_instance holds at that moment.
            nativeLocator = (global::vtkAbstractPointLocator*) Module1.wd((global::vtkObjectBase*) instance.ToPointer());
            // A zero result stops the call here, before any native function receives a null
            // locator.
            if (!(0 != ((nint) nativeLocator)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The returned pointer is read as an ANSI, null-terminated string;
            // Marshal.PtrToStringAnsi copies it into a managed string.
            nativeName = Module1.vo((global::vtkObjectBase*) nativeLocator);
            namePointer = new IntPtr((void*) nativeName);
            return Marshal.PtrToStringAnsi(namePointer);
        }

        public unsafe vtkAbstractPointLocator NewInstance()
        {
            global::vtkAbstractPointLocator* nativeLocator;
            IntPtr newPointer;
            global::vtkAbstractPointLocator* nativeNew;
            IntPtr instance = this.m_instance;
            nativeLocator = (global::vtkAbstractPointLocator*) Module1.wd((global::vtkObjectBase*) instance.ToPointer());
            if (!(0 != ((nint) nativeLocator)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            nativeNew = Module1.we(nativeLocator);
            newPointer = new IntPtr((void*) nativeNew);
            // The new wrapper is built with bConst set to false and receives the pointer returned
            // by we, not the one from m_instance.
            return new vtkAbstractPointLocator(newPointer, false);
        }

        public unsafe int FindClosestPoint(double x, double y, double z)
        {
            global::vtkAbstractPointLocator* nativeLocator;
            IntPtr instance = this.m_instance;
            nativeLocator = (global::vtkAbstractPointLocator*) Module1.wd((global::vtkObjectBase*) instance.ToPointer());
            if (!(0 != ((nint) nativeLocator)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The native return value is passed back unchanged, with no managed-side check or
            // translation.
            return Module1.wg(nativeLocator, x, y, z);
        }

        public unsafe void FindClosestNPoints(int N, double x, double y, double z, vtkIdList result)
        {
            global::vtkAbstractPointLocator* nativeLocator;
            global::vtkIdList* nativeResult;
            IntPtr instance;
            // The result list is converted before the locator, so a null result fails before any
            // locator work and a result that fails conversion throws first.
            IntPtr resultPointer = result.GetNativePointer();
            nativeResult = (global::vtkIdList*) Module1.vf((global::vtkObjectBase*) resultPointer.ToPointer());
            if (!(0 != ((nint) nativeResult)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            nativeLocator = (global::vtkAbstractPointLocator*) Module1.wd((global::vtkObjectBase*) instance.ToPointer());
            if (!(0 != ((nint) nativeLocator)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The result list is passed by native pointer, so it is that native list object that
            // wh receives, not a managed copy.
            Module1.wh(nativeLocator, N, x, y, z, nativeResult);
        }

        public unsafe void FindPointsWithinRadius(double R, double x, double y, double z, vtkIdList result)
        {
            global::vtkAbstractPointLocator* nativeLocator;
            global::vtkIdList* nativeResult;
            IntPtr instance;
            IntPtr resultPointer = result.GetNativePointer();
            // Same order as FindClosestNPoints: the output list is converted and checked before
            // the locator.
            nativeResult = (global::vtkIdList*) Module1.vf((global::vtkObjectBase*) resultPointer.ToPointer());
            if (!(0 != ((nint) nativeResult)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            nativeLocator = (global::vtkAbstractPointLocator*) Module1.wd((global::vtkObjectBase*) instance.ToPointer());
            if (!(0 != ((nint) nativeLocator)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.wi(nativeLocator, R, x, y, z, nativeResult);
        }

        /// <summary>
        /// If the Module1 allocation or SetNativePointer throws, created stays false and the
        /// finally block disposes the half-built wrapper. On success the return inside try still
        /// runs finally, but created is true, so nothing is released.
        /// </summary>
        public unsafe vtkAbstractPointLocator() : base(false)
        {
            bool created = false;
            try
            {
                IntPtr nativePointer = new IntPtr((void*) Module1.vm());
                base.SetNativePointer(nativePointer);
                created = true;
                return;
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
        /// Forwards the flag to the base constructor and requests no native object here.
        /// </summary>
        public vtkAbstractPointLocator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer; NewInstance uses this overload.
        /// </summary>
        public vtkAbstractPointLocator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Empty hook; Dispose(true) still calls it, so managed cleanup added here runs before the
        /// base releases native state.
        /// </summary>
        private void ReleaseManaged()
        {
        }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                // The try/finally guarantees base.Dispose(true) runs even if ReleaseManaged
                // throws.
                try
                {
                    this.ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The false path skips ReleaseManaged and tells the base that managed cleanup is
                // not being done.
                base.Dispose(false);
            }
        }
    }
    
    /// <summary>
    /// Same wrapper pattern as vtkAbstractPointLocator, but every conversion of m_instance goes
    /// through bhj instead of wd.
    /// </summary>
    public class vtkPointSet : vtkDataSet
    {
        public unsafe string GetClassName()
        {
            global::vtkPointSet* nativeSet;
            IntPtr namePointer;
            sbyte* nativeName;
            IntPtr instance = this.m_instance;
            // Each method repeats this bhj conversion and zero check before calling into Module1.
            nativeSet = (global::vtkPointSet*) Module1.bhj((global::vtkObjectBase*) instance.ToPointer());
            if (!(0 != ((nint) nativeSet)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            nativeName = Module1.vo((global::vtkObjectBase*) nativeSet);
            namePointer = new IntPtr((void*) nativeName);
            return Marshal.PtrToStringAnsi(namePointer);
        }

        public unsafe vtkPointSet NewInstance()
        {
            global::vtkPointSet* nativeSet;
            IntPtr newPointer;
            global::vtkPointSet* nativeNew;
            IntPtr instance = this.m_instance;
            nativeSet = (global::vtkPointSet*) Module1.bhj((global::vtkObjectBase*) instance.ToPointer());
            if (!(0 != ((nint) nativeSet)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            nativeNew = Module1.bps(nativeSet);
            newPointer = new IntPtr((void*) nativeNew);
            // As in the locator, the pointer returned by bps is wrapped with bConst false.
            return new vtkPointSet(newPointer, false);
        }

        public unsafe int FindPoint(double x, double y, double z)
        {
            global::vtkPointSet* nativeSet;
            IntPtr instance = this.m_instance;
            nativeSet = (global::vtkPointSet*) Module1.bhj((global::vtkObjectBase*) instance.ToPointer());
            if (!(0 != ((nint) nativeSet)))
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The int from bpt is returned as is; this wrapper gives no meaning to any particular
            // value.
            return Module1.bpt(nativeSet, x, y, z);
        }

        public unsafe vtkPointSet() : base(false)
        {
            bool created = false;
            try
            {
                // The native pointer comes from agp; the created flag below guards it exactly as
                // in the locator constructor.
                IntPtr nativePointer = new IntPtr((void*) Module1.agp());
                base.SetNativePointer(nativePointer);
                created = true;
                return;
            }
            finally
            {
                if (!created)
                {
                    // Runs only when agp or SetNativePointer threw, releasing whatever the base
                    // had set up.
                    base.Dispose(true);
                }
            }
        }

        public vtkPointSet([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkPointSet(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void ReleaseManaged()
        {
        }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Mirrors the locator's Dispose: ReleaseManaged first, then base.Dispose(true), or
            // base.Dispose(false) alone on the non-disposing path.
            if (disposing)
            {
                try
                {
                    this.ReleaseManaged();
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
