/*
 * Lets managed code use a native collection of polygonal data objects. Each method converts the
 * inherited m_instance through brb, throws ApplicationException on a null result, then makes one
 * Module1 call. AddItem converts its argument before the instance and then appends it, while
 * GetNextItem wraps the next native item pointer as a new vtkPolyData. SafeDownCast is the only
 * method here that returns null instead of a wrapper when its final conversion fails. The default
 * constructor creates the native object and disposes the wrapper if that fails.
 */
namespace vtk {

    using System;

    using System.Runtime.InteropServices;



    public class vtkPolyDataCollection : vtkCollection {

        #region Methods

        /// <summary>The name of this class.</summary>

        public unsafe string GetClassName()

        {

            global::vtkPolyDataCollection* __native;

            IntPtr __intPtr;

            sbyte* __name;

            IntPtr __ptr = m_instance;

            // brb must yield a non-null pointer before vo is called; a null result throws, with no
            // fallback.
            __native = global::Module1.brb((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __name = global::Module1.vo((global::vtkObjectBase*)__native);

            __intPtr = new IntPtr((void*)__name);

            return Marshal.PtrToStringAnsi(__intPtr);

        }

    

        /// <summary>Create a new instance of this class.</summary>

        public unsafe vtkPolyDataCollection NewInstance()

        {

            global::vtkPolyDataCollection* __native;

            IntPtr __intPtr;

            global::vtkPolyDataCollection* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.brb((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __result = global::Module1.brc(__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyDataCollection(__intPtr, false));

        }

    

        /// <summary>Safely cast an object pointer to a vtkPolyDataCollection.</summary>

        public static unsafe vtkPolyDataCollection SafeDownCast(vtkObject o)

        {

            global::vtkObject* __native;

            IntPtr __intPtr;

            global::vtkPolyDataCollection* __result;

            IntPtr __ptr = ((vtkObjectBase)o).GetNativePointer();

            // A null o throws NullReferenceException before any native call. Only this first
            // conversion throws on null; a null brb result gives null.
            __native = global::Module1.wj((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __result = global::Module1.brb((global::vtkObjectBase*)__native);

            if ((__result == null))

                return null;

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyDataCollection(__intPtr, false));

        }

    

        /// <summary>Add a Polydata to the bottom of the list.</summary>

        public unsafe void AddItem(vtkPolyData pd)

        {

            global::vtkPolyDataCollection* __native;

            global::vtkPolyData* __item;

            IntPtr __instance;

            // A null pd throws NullReferenceException here, and a pd that wf cannot convert throws
            // ApplicationException; both happen before the collection is touched.
            IntPtr __ptr = ((vtkObjectBase)pd).GetNativePointer();

            __item = global::Module1.wf((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__item == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __instance = m_instance;

            __native = global::Module1.brb((global::vtkObjectBase*)__instance.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // Reached only after both conversions succeed, so brd never receives a null item or a
            // null collection.
            global::Module1.brd(__native, __item);

        }

    

        /// <summary>Get the next Polydata in the list.</summary>

        public unsafe vtkPolyData GetNextItem()

        {

            global::vtkPolyDataCollection* __native;

            IntPtr __intPtr;

            global::vtkPolyData* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.brb((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // The result is wrapped without a null check; when bre returns zero, the caller gets a
            // vtkPolyData holding a zero pointer, not null.
            __result = global::Module1.bre(__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyData(__intPtr, false));

        }

    

        #endregion

    

        #region Constructors

        

        /// <summary>Default Constructor</summary>

        public unsafe vtkPolyDataCollection() : 

                base(false)

        {

            bool __didCallVirtuals = false;

            try {

                // The base was built with false, so the native collection exists only once the
                // pointer from brf is stored by SetNativePointer.
                IntPtr __intPtr = new IntPtr((void*)global::Module1.brf());

                base.SetNativePointer(__intPtr);

                __didCallVirtuals = true;

            }

            finally {

                // Disposes the wrapper if brf or SetNativePointer threw, before the exception
                // propagates out of the constructor.
                if (!__didCallVirtuals)
                    base.Dispose(true);

            }

        }

    

        public vtkPolyDataCollection([MarshalAsAttribute(UnmanagedType.U1)] bool donothing) : 

                base(donothing)

        {

        }

    

        /// <summary>Create an object from a native pointer</summary>

        public vtkPolyDataCollection(IntPtr native, [MarshalAsAttribute(UnmanagedType.U1)] bool bConst) : 

                base(native, bConst)

        {

        }

    

        #endregion

    

        #region Destructors

        

        private void DestroyManaged()

        {

        }

        

        /// <summary>
        /// Base Dispose(true) sits in finally so it runs even if DestroyManaged throws; the
        /// finalizer path (false) calls only base Dispose(false).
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
