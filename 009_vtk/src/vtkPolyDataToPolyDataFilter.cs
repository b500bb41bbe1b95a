/*
 * Lets managed code use a native filter, derived from vtkPolyDataSource, whose input is read back
 * as polygonal data. Each method converts m_instance through bta, throws ApplicationException when
 * that yields null, then makes one Module1 call and wraps the returned pointer without a null
 * check. GetInput here returns vtkPolyData rather than a general data object. The default
 * constructor creates the native object through wc and disposes the wrapper if that step or
 * storing the pointer fails.
 */
namespace vtk {

    using System;

    using System.Runtime.InteropServices;



    public class vtkPolyDataToPolyDataFilter : vtkPolyDataSource {

        #region Methods

        /// <summary>Get the entire input of the filter.</summary>

        public unsafe vtkPolyData GetInput()

        {

            global::vtkPolyDataToPolyDataFilter* __native;

            IntPtr __intPtr;

            global::vtkPolyData* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bta((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // The input is wrapped as vtkPolyData with no null check, so a zero result from btc
            // gives a wrapper around a zero pointer rather than null.
            __result = global::Module1.btc(__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyData(__intPtr, false));

        }

    

        /// <summary>Create a new instance of this class.</summary>

        public unsafe vtkPolyDataToPolyDataFilter NewInstance()

        {

            global::vtkPolyDataToPolyDataFilter* __native;

            IntPtr __intPtr;

            global::vtkPolyDataToPolyDataFilter* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bta((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // The pointer returned by btb is wrapped as this filter type directly; unlike
            // m_instance, it is not passed back through bta first.
            __result = global::Module1.btb(__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyDataToPolyDataFilter(__intPtr, false));

        }

    

        /// <summary>The name of this class.</summary>

        public unsafe string GetClassName()

        {

            global::vtkPolyDataToPolyDataFilter* __native;

            IntPtr __intPtr;

            sbyte* __name;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bta((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // vo receives the pointer only after bta succeeded; the returned text is read as ANSI,
            // and a zero pointer gives null.
            __name = global::Module1.vo((global::vtkObjectBase*)__native);

            __intPtr = new IntPtr((void*)__name);

            return Marshal.PtrToStringAnsi(__intPtr);

        }

    

        #endregion

    

        #region Constructors

        

        /// <summary>Default Constructor</summary>

        public unsafe vtkPolyDataToPolyDataFilter() : 

                base(false)

        {

            // Set only after wc and SetNativePointer both succeed; otherwise finally disposes the
            // half-built wrapper and the exception propagates.
            bool __didCallVirtuals = false;

            try {

                IntPtr __intPtr = new IntPtr((void*)global::Module1.wc());

                base.SetNativePointer(__intPtr);

                __didCallVirtuals = true;

            }

            finally {

                if (!__didCallVirtuals)
                    base.Dispose(true);

            }

        }

    

        public vtkPolyDataToPolyDataFilter([MarshalAsAttribute(UnmanagedType.U1)] bool donothing) : 

                base(donothing)

        {

        }

    

        /// <summary>Create an object from a native pointer</summary>

        public vtkPolyDataToPolyDataFilter(IntPtr native, [MarshalAsAttribute(UnmanagedType.U1)] bool bConst) : 

                base(native, bConst)

        {

        }

    

        #endregion

    

        #region Destructors

        

        private void DestroyManaged()

        {

        }

        

        /// <summary>
        /// With _disposing true, DestroyManaged runs and base Dispose(true) follows in finally even
        /// if it throws; otherwise only base Dispose(false) runs.
        /// </summary>
        protected override void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool _disposing)

        {

            if (_disposing)
                try {

                    DestroyManaged();

                }

                finally {

                    base.Dispose(true);

                }

            else

                base.Dispose(false);

        }

    

        #endregion

    
    }
}
