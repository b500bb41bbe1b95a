/*
 * Wraps seven native algorithm classes for managed callers, each wrapper holding a native pointer
 * in the inherited m_instance. Every public instance method passes that pointer through a Module1
 * helper, throws ApplicationException if the helper yields null, and then calls a second Module1
 * function on the result. Pointers returned by those calls are wrapped in new managed objects with
 * bConst false, and char pointers are copied into managed strings with Marshal.PtrToStringAnsi.
 * Each class has three constructors: one obtains a fresh native pointer and attaches it with
 * SetNativePointer, one forwards a bool to the base, and one adopts an existing pointer.
 * Dispose(true) runs an empty ReleaseManaged step before handing off to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk{



    /// <summary>
    /// Every instance method here first passes m_instance through Module1.box and stops when that
    /// yields null. The six Get...Input methods differ only in which Module1 function they call and
    /// which wrapper type they build around its result.
    /// </summary>
    public class vtkProgrammableFilter : vtkPassInputTypeAlgorithm
    {
        /// <summary>
        /// Returns the native class name as a managed string. The text comes from Module1.qj, which
        /// is called on the pointer produced by box rather than on m_instance itself.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                // box is applied to m_instance on each call rather than cached, so the test below
                // reflects the pointer held at the moment of the call.
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                // With a null result nothing reaches qj, and the caller gets ApplicationException
                // instead of a string.
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                // PtrToStringAnsi copies bytes up to the first zero byte into a new managed
                // string, so the result no longer depends on the native buffer; a zero pointer
                // gives null.
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// Builds a second managed wrapper around the pointer returned by Module1.boy; the current
        /// object and its m_instance are left as they are.
        /// </summary>
        public vtkProgrammableFilter NewInstance()
        {
            unsafe
            {
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProgrammableFilter* ptr2 = Module1.boy(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                // bConst: false matches every other place in this file that wraps a returned
                // pointer.
                return new vtkProgrammableFilter(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Converts in two steps: o's native pointer goes through Module1.py and is null-tested,
        /// then the result goes through box. o must not be null, since GetNativePointer is called
        /// on it directly.
        /// </summary>
        public new static vtkProgrammableFilter SafeDownCast(vtkObject o)
        {
            unsafe
            {
                // The cast to vtkObjectBase only selects which GetNativePointer is called; the
                // pointer is reinterpreted as a native base pointer, not copied.
                global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Unlike the py result, the box result is wrapped without its own null test, so
                // whatever pointer box yields becomes the new wrapper's native pointer.
                global::vtkProgrammableFilter* ptr2 = Module1.box((global::vtkObjectBase*)ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkProgrammableFilter(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Follows the shape shared by all the input getters: convert, test, call one Module1
        /// function, wrap. Each call returns a new managed object, so two calls give two distinct
        /// wrappers even when the native pointer is the same.
        /// </summary>
        public vtkPolyData GetPolyDataInput()
        {
            unsafe
            {
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // bpa's result is wrapped as returned, with no null test of its own.
                global::vtkPolyData* ptr2 = Module1.bpa(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkPolyData(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence as GetPolyDataInput, with bpb and a vtkStructuredPoints wrapper.
        /// </summary>
        public vtkStructuredPoints GetStructuredPointsInput()
        {
            unsafe
            {
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkStructuredPoints* ptr2 = Module1.bpb(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkStructuredPoints(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence, with bpc and a vtkStructuredGrid wrapper.
        /// </summary>
        public vtkStructuredGrid GetStructuredGridInput()
        {
            unsafe
            {
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkStructuredGrid* ptr2 = Module1.bpc(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkStructuredGrid(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence, with bpd and a vtkUnstructuredGrid wrapper.
        /// </summary>
        public vtkUnstructuredGrid GetUnstructuredGridInput()
        {
            unsafe
            {
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkUnstructuredGrid* ptr2 = Module1.bpd(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkUnstructuredGrid(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence, with bpe and a vtkRectilinearGrid wrapper.
        /// </summary>
        public vtkRectilinearGrid GetRectilinearGridInput()
        {
            unsafe
            {
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkRectilinearGrid* ptr2 = Module1.bpe(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkRectilinearGrid(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Returns a vtkGraph wrapper around bpf's result. As with the other getters, a failed box
        /// conversion throws before bpf runs.
        /// </summary>
        public vtkGraph GetGraphInput()
        {
            unsafe
            {
                global::vtkProgrammableFilter* ptr = Module1.box((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkGraph* ptr2 = Module1.bpf(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkGraph(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Calls base(false) first, then obtains a fresh native pointer from Module1.boz and
        /// attaches it with SetNativePointer.
        /// </summary>
        public vtkProgrammableFilter()
            : base(false)
        {
            // flag records whether the pointer was attached. It turns true only after
            // SetNativePointer returns.
            bool flag = false;
            try
            {
                unsafe
                {
                    IntPtr nativePointer = new IntPtr((void*)Module1.boz());
                    SetNativePointer(nativePointer);
                    flag = true;
                }
            }
            finally
            {
                // If boz or SetNativePointer threw, flag is still false and base.Dispose(true)
                // runs before the exception leaves the constructor. The finally block does not
                // catch, so the caller still receives the exception.
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Passes donothing to the base unchanged and attaches no pointer here. MarshalAs(U1) marks
        /// the bool as one byte when it is marshalled.
        /// </summary>
        public vtkProgrammableFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer instead of creating one; NewInstance and SafeDownCast
        /// build their results through this form.
        /// </summary>
        public vtkProgrammableFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }

        /// <summary>
        /// The body is empty, so disposing adds no work of its own before the base call.
        /// </summary>
        private void ReleaseManaged()
        {
        }

        /// <summary>
        /// When disposing is true, ReleaseManaged runs in try and base.Dispose(true) in finally, so
        /// the base is disposed even if ReleaseManaged throws. The return keeps base.Dispose(false)
        /// from running as well.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            // Reached only when disposing is false, so the base receives false and ReleaseManaged
            // is skipped.
            base.Dispose(false);
        }
    }
    /// <summary>
    /// Converts through Module1.bpg. Besides the members shared with the other wrappers, it sets
    /// and reads a vtkPolyData source and switches a color mode, each through a single Module1
    /// call.
    /// </summary>
    public class vtkProgrammableGlyphFilter : vtkPolyDataAlgorithm
    {
        /// <summary>
        /// Same text path as the other wrappers: bpg, null test, qj, then PtrToStringAnsi, which
        /// yields null for a zero pointer.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                global::vtkProgrammableGlyphFilter* ptr = Module1.bpg((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// Wraps the pointer returned by bph in a new object; this instance is not altered.
        /// </summary>
        public vtkProgrammableGlyphFilter NewInstance()
        {
            unsafe
            {
                global::vtkProgrammableGlyphFilter* ptr = Module1.bpg((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProgrammableGlyphFilter* ptr2 = Module1.bph(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkProgrammableGlyphFilter(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// o's pointer goes through py, is tested, then goes through bpg; the bpg result is wrapped
        /// without a separate test. o must be non-null.
        /// </summary>
        public new static vtkProgrammableGlyphFilter SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProgrammableGlyphFilter* ptr2 = Module1.bpg((global::vtkObjectBase*)ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkProgrammableGlyphFilter(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Checks the argument before the instance: source's pointer goes through Module1.qp, and
        /// only when that is non-null is m_instance converted with bpg. Both conversions must pass
        /// before bpl runs, and a null source reference fails at the GetNativePointer call.
        /// </summary>
        public void SetSource(vtkPolyData source)
        {
            unsafe
            {
                global::vtkPolyData* ptr = Module1.qp((global::vtkObjectBase*)((vtkObjectBase)source).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProgrammableGlyphFilter* ptr2 = Module1.bpg((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr2)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                // Argument order matters here: bpl takes the converted instance first and the
                // converted source second.
                Module1.bpl(ptr2, ptr);
            }
        }

        /// <summary>
        /// Reads the source back through bpm. The result is a new vtkPolyData wrapper, not the
        /// managed object that was passed to SetSource.
        /// </summary>
        public vtkPolyData GetSource()
        {
            unsafe
            {
                global::vtkProgrammableGlyphFilter* ptr = Module1.bpg((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkPolyData* ptr2 = Module1.bpm(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkPolyData(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Neither color-mode setter passes a value: the mode is chosen by which function is
        /// called, bpi here and bpj below.
        /// </summary>
        public void SetColorModeToColorByInput()
        {
            unsafe
            {
                global::vtkProgrammableGlyphFilter* ptr = Module1.bpg((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.bpi(ptr);
            }
        }

        /// <summary>
        /// Counterpart of SetColorModeToColorByInput, calling bpj on the converted pointer.
        /// </summary>
        public void SetColorModeToColorBySource()
        {
            unsafe
            {
                global::vtkProgrammableGlyphFilter* ptr = Module1.bpg((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.bpj(ptr);
            }
        }

        /// <summary>
        /// Returns the text from bpn converted by PtrToStringAnsi, or null if bpn yields a zero
        /// pointer.
        /// </summary>
        public string GetColorModeAsString()
        {
            unsafe
            {
                global::vtkProgrammableGlyphFilter* ptr = Module1.bpg((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.bpn(ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// Obtains the native pointer from Module1.bpk and attaches it, using the same flag and
        /// finally pattern as the other default constructors.
        /// </summary>
        public vtkProgrammableGlyphFilter()
            : base(false)
        {
            bool flag = false;
            try
            {
                unsafe
                {
                    IntPtr nativePointer = new IntPtr((void*)Module1.bpk());
                    SetNativePointer(nativePointer);
                    flag = true;
                }
            }
            finally
            {
                // A throw from bpk or SetNativePointer leaves flag false, so the base is disposed
                // before the exception propagates.
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkProgrammableGlyphFilter([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing pointer; NewInstance and SafeDownCast above rely on it.
        /// </summary>
        public vtkProgrammableGlyphFilter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManaged()
        {
        }

        /// <summary>
        /// Runs the empty ReleaseManaged step and then base.Dispose(true) when disposing is true;
        /// otherwise it goes straight to base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }
    /// <summary>
    /// Converts through Module1.bpo and adds five typed output getters, bpr to bpv, each wrapping
    /// its result in the matching managed type.
    /// </summary>
    public class vtkProgrammableSource : vtkDataSetAlgorithm
    {
        /// <summary>
        /// The class name comes from qj on the bpo result and is copied into a managed string, or
        /// null for a zero pointer.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                global::vtkProgrammableSource* ptr = Module1.bpo((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// New wrapper around bpp's result; bConst is false, as in the other wrappers.
        /// </summary>
        public vtkProgrammableSource NewInstance()
        {
            unsafe
            {
                global::vtkProgrammableSource* ptr = Module1.bpo((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProgrammableSource* ptr2 = Module1.bpp(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkProgrammableSource(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Two-step conversion, py then bpo, with only the first step null-tested; o must be
        /// non-null.
        /// </summary>
        public new static vtkProgrammableSource SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProgrammableSource* ptr2 = Module1.bpo((global::vtkObjectBase*)ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkProgrammableSource(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Each output getter creates a fresh managed wrapper, so reference equality between two
        /// calls never holds even for the same native object.
        /// </summary>
        public vtkPolyData GetPolyDataOutput()
        {
            unsafe
            {
                global::vtkProgrammableSource* ptr = Module1.bpo((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkPolyData* ptr2 = Module1.bpr(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkPolyData(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence as GetPolyDataOutput, with bps and a vtkStructuredPoints wrapper.
        /// </summary>
        public vtkStructuredPoints GetStructuredPointsOutput()
        {
            unsafe
            {
                global::vtkProgrammableSource* ptr = Module1.bpo((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkStructuredPoints* ptr2 = Module1.bps(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkStructuredPoints(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence, with bpt and a vtkStructuredGrid wrapper.
        /// </summary>
        public vtkStructuredGrid GetStructuredGridOutput()
        {
            unsafe
            {
                global::vtkProgrammableSource* ptr = Module1.bpo((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkStructuredGrid* ptr2 = Module1.bpt(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkStructuredGrid(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence, with bpu and a vtkUnstructuredGrid wrapper.
        /// </summary>
        public vtkUnstructuredGrid GetUnstructuredGridOutput()
        {
            unsafe
            {
                global::vtkProgrammableSource* ptr = Module1.bpo((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkUnstructuredGrid* ptr2 = Module1.bpu(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkUnstructuredGrid(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Same sequence, with bpv and a vtkRectilinearGrid wrapper.
        /// </summary>
        public vtkRectilinearGrid GetRectilinearGridOutput()
        {
            unsafe
            {
                global::vtkProgrammableSource* ptr = Module1.bpo((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkRectilinearGrid* ptr2 = Module1.bpv(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkRectilinearGrid(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// The fresh pointer comes from Module1.bpq; flag guards the failure path in finally.
        /// </summary>
        public vtkProgrammableSource()
            : base(false)
        {
            bool flag = false;
            try
            {
                unsafe
                {
                    IntPtr nativePointer = new IntPtr((void*)Module1.bpq());
                    SetNativePointer(nativePointer);
                    flag = true;
                }
            }
            finally
            {
                // Disposes the base only when the pointer was not attached, then lets the
                // exception continue.
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkProgrammableSource([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Wraps a given pointer; used by NewInstance and SafeDownCast.
        /// </summary>
        public vtkProgrammableSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManaged()
        {
        }

        /// <summary>
        /// Dispose(true) runs ReleaseManaged, which does nothing, then base.Dispose(true);
        /// Dispose(false) calls the base directly.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }
    /// <summary>
    /// Converts through Module1.bpw. Its setters pass values straight through with no range checks
    /// of their own.
    /// </summary>
    public class vtkProjectedTexture : vtkDataSetAlgorithm
    {
        /// <summary>
        /// The name text comes from qj on the bpw result; PtrToStringAnsi copies it, so it stays
        /// valid after the call.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                global::vtkProjectedTexture* ptr = Module1.bpw((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// Wraps bpx's result in a new object without a null test.
        /// </summary>
        public vtkProjectedTexture NewInstance()
        {
            unsafe
            {
                global::vtkProjectedTexture* ptr = Module1.bpw((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProjectedTexture* ptr2 = Module1.bpx(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkProjectedTexture(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// py then bpw, with the py step null-tested; o must be non-null.
        /// </summary>
        public new static vtkProjectedTexture SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkProjectedTexture* ptr2 = Module1.bpw((global::vtkObjectBase*)ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkProjectedTexture(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// x, y and z go to bqd unchanged and in that order. Nothing here rejects NaN or
        /// infinities, so such values reach the native call as given.
        /// </summary>
        public void SetFocalPoint(double x, double y, double z)
        {
            unsafe
            {
                global::vtkProjectedTexture* ptr = Module1.bpw((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.bqd(ptr, x, y, z);
            }
        }

        /// <summary>
        /// The camera mode is chosen by which function is called, bpy here and bpz below; no value
        /// is passed.
        /// </summary>
        public void SetCameraModeToPinhole()
        {
            unsafe
            {
                global::vtkProjectedTexture* ptr = Module1.bpw((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.bpy(ptr);
            }
        }

        /// <summary>
        /// Counterpart of SetCameraModeToPinhole, calling bpz on the converted pointer.
        /// </summary>
        public void SetCameraModeToTwoMirror()
        {
            unsafe
            {
                global::vtkProjectedTexture* ptr = Module1.bpw((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.bpz(ptr);
            }
        }

        /// <summary>
        /// The fresh pointer comes from Module1.bqc and is attached through SetNativePointer.
        /// </summary>
        public vtkProjectedTexture()
            : base(false)
        {
            bool flag = false;
            try
            {
                unsafe
                {
                    IntPtr nativePointer = new IntPtr((void*)Module1.bqc());
                    SetNativePointer(nativePointer);
                    flag = true;
                }
            }
            finally
            {
                // On a throw before flag is set, the base is disposed and the exception still
                // leaves the constructor.
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkProjectedTexture([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }

        public vtkProjectedTexture(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManaged()
        {
        }

        /// <summary>
        /// ReleaseManaged is empty, so Dispose(true) amounts to base.Dispose(true), and
        /// Dispose(false) to base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }
    /// <summary>
    /// Has only the members shared with the other wrappers: bqe converts, bqf yields the pointer
    /// for NewInstance, and bqg the pointer for the default constructor.
    /// </summary>
    public class vtkQuadraturePointInterpolator : vtkDataSetAlgorithm
    {
        /// <summary>
        /// The name is read through qj on the bqe result; a null bqe result throws before qj runs.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                global::vtkQuadraturePointInterpolator* ptr = Module1.bqe((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// The new wrapper shares nothing managed with this one beyond the pointer value returned
        /// by bqf.
        /// </summary>
        public vtkQuadraturePointInterpolator NewInstance()
        {
            unsafe
            {
                global::vtkQuadraturePointInterpolator* ptr = Module1.bqe((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkQuadraturePointInterpolator* ptr2 = Module1.bqf(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkQuadraturePointInterpolator(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// py then bqe, with the bqe result wrapped as returned; o must be non-null.
        /// </summary>
        public new static vtkQuadraturePointInterpolator SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkQuadraturePointInterpolator* ptr2 = Module1.bqe((global::vtkObjectBase*)ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkQuadraturePointInterpolator(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Attaches the pointer from bqg. If that fails, the finally block disposes the base before
        /// the exception propagates.
        /// </summary>
        public vtkQuadraturePointInterpolator()
            : base(false)
        {
            bool flag = false;
            try
            {
                unsafe
                {
                    IntPtr nativePointer = new IntPtr((void*)Module1.bqg());
                    SetNativePointer(nativePointer);
                    flag = true;
                }
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkQuadraturePointInterpolator([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }

        public vtkQuadraturePointInterpolator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManaged()
        {
        }

        /// <summary>
        /// The finally block ensures base.Dispose(true) runs even if ReleaseManaged throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }
    /// <summary>
    /// Converts through Module1.bqh and adds SetSourceArrayName, which passes a managed string to
    /// native code through a temporary unmanaged buffer.
    /// </summary>
    public class vtkQuadraturePointsGenerator : vtkDataSetAlgorithm
    {
        /// <summary>
        /// Text from qj on the bqh result, copied by PtrToStringAnsi; null for a zero pointer.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                global::vtkQuadraturePointsGenerator* ptr = Module1.bqh((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// Wraps bqi's result in a new managed object.
        /// </summary>
        public vtkQuadraturePointsGenerator NewInstance()
        {
            unsafe
            {
                global::vtkQuadraturePointsGenerator* ptr = Module1.bqh((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkQuadraturePointsGenerator* ptr2 = Module1.bqi(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkQuadraturePointsGenerator(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// py then bqh; only the py result is null-tested before wrapping.
        /// </summary>
        public new static vtkQuadraturePointsGenerator SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkQuadraturePointsGenerator* ptr2 = Module1.bqh((global::vtkObjectBase*)ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkQuadraturePointsGenerator(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// Copies name into unmanaged ANSI memory, hands the buffer to bqk, then frees it, so the
        /// buffer is valid only for the duration of that call. A null name gives IntPtr.Zero, which
        /// is passed on as is, and characters outside the ANSI code page may not survive the
        /// conversion.
        /// </summary>
        public void SetSourceArrayName(string name)
        {
            unsafe
            {
                // The buffer is allocated before the instance is converted, so the string copy
                // happens even when the conversion below fails.
                IntPtr intPtr = Marshal.StringToHGlobalAnsi(name);
                // intPtr2 is the same address viewed as a char pointer; no copy is made.
                sbyte* intPtr2 = (sbyte*)(void*)intPtr;
                global::vtkQuadraturePointsGenerator* ptr = Module1.bqh((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.bqk(ptr, intPtr2);
                // Frees the address obtained from StringToHGlobalAnsi, rebuilt from intPtr2.
                // FreeHGlobal on IntPtr.Zero does nothing, so the null-name case is covered.
                Marshal.FreeHGlobal(new IntPtr((void*)intPtr2));
            }
        }

        /// <summary>
        /// Attaches the pointer from bqj, following the shared flag and finally pattern.
        /// </summary>
        public vtkQuadraturePointsGenerator()
            : base(false)
        {
            bool flag = false;
            try
            {
                unsafe
                {
                    IntPtr nativePointer = new IntPtr((void*)Module1.bqj());
                    SetNativePointer(nativePointer);
                    flag = true;
                }
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkQuadraturePointsGenerator([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }

        public vtkQuadraturePointsGenerator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManaged()
        {
        }

        /// <summary>
        /// Dispose(true) runs the empty ReleaseManaged and then base.Dispose(true); the return
        /// skips the false branch.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }
    /// <summary>
    /// Derives from vtkTableAlgorithm rather than a data-set base. It converts through bql and gets
    /// its NewInstance and constructor pointers from bqm and bqn.
    /// </summary>
    public class vtkQuadraturePointStatistics : vtkTableAlgorithm
    {
        /// <summary>
        /// The name comes from qj on the bql result and is copied into a managed string.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                global::vtkQuadraturePointStatistics* ptr = Module1.bql((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ptr2 = Module1.qj((global::vtkObjectBase*)ptr);
                IntPtr ptr3 = new IntPtr((void*)ptr2);
                return Marshal.PtrToStringAnsi(ptr3);
            }
        }

        /// <summary>
        /// Wraps bqm's result with bConst false.
        /// </summary>
        public vtkQuadraturePointStatistics NewInstance()
        {
            unsafe
            {
                global::vtkQuadraturePointStatistics* ptr = Module1.bql((global::vtkObjectBase*)m_instance.ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkQuadraturePointStatistics* ptr2 = Module1.bqm(ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkQuadraturePointStatistics(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// py then bql; o must be non-null, and only the py result is null-tested.
        /// </summary>
        public new static vtkQuadraturePointStatistics SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* ptr = Module1.py((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (null == ptr)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkQuadraturePointStatistics* ptr2 = Module1.bql((global::vtkObjectBase*)ptr);
                IntPtr nativePointer = new IntPtr((void*)ptr2);
                return new vtkQuadraturePointStatistics(nativePointer, bConst: false);
            }
        }

        /// <summary>
        /// The pointer from bqn is attached through SetNativePointer; a throw before flag is set
        /// disposes the base and still propagates.
        /// </summary>
        public vtkQuadraturePointStatistics()
            : base(false)
        {
            bool flag = false;
            try
            {
                unsafe
                {
                    IntPtr nativePointer = new IntPtr((void*)Module1.bqn());
                    SetNativePointer(nativePointer);
                    flag = true;
                }
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkQuadraturePointStatistics([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }

        public vtkQuadraturePointStatistics(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }

        private void ReleaseManaged()
        {
        }

        /// <summary>
        /// When disposing is true, base.Dispose(true) in finally runs even if ReleaseManaged
        /// throws; otherwise base.Dispose(false) runs alone.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManaged();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }

}
