/*
 * Lets managed code drive a native pipeline algorithm for polygonal data. Each method takes the
 * inherited m_instance pointer and runs it through the Module1 converter bqt, throwing
 * ApplicationException if that yields null. It then makes one Module1 call and wraps any returned
 * pointer in a new managed object built with the native-pointer constructor and false. The input
 * setters convert their data-object argument first and the instance second, so both pointers are
 * checked before the native call. The default constructor creates the native object and disposes
 * the wrapper if setup fails, and Dispose chains to the base class.
 */
namespace vtk {

    using System;

    using System.Runtime.InteropServices;



    /// <summary>
    /// Every method re-derives the native pointer from m_instance on each call, so each call
    /// repeats the bqt conversion and its null check before any other native work.
    /// </summary>
    public class vtkPolyDataAlgorithm : vtkAlgorithm {

        #region Methods

        /// <summary>The name of this class.</summary>

        public unsafe string GetClassName()

        {

            global::vtkPolyDataAlgorithm* __native;

            IntPtr __intPtr;

            sbyte* __name;

            IntPtr __ptr = m_instance;

            // The raw m_instance pointer is viewed as a vtkObjectBase and passed to bqt; the null
            // check below is the only guard before any further native call.
            __native = global::Module1.bqt((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // The pointer returned here is read as a null-terminated ANSI string; if it were zero,
            // Marshal.PtrToStringAnsi would return null rather than throw.
            __name = global::Module1.vo((global::vtkObjectBase*)__native);

            __intPtr = new IntPtr((void*)__name);

            return Marshal.PtrToStringAnsi(__intPtr);

        }

    

        /// <summary>Create a new instance of this class.</summary>

        public unsafe vtkPolyDataAlgorithm NewInstance()

        {

            global::vtkPolyDataAlgorithm* __native;

            IntPtr __intPtr;

            global::vtkPolyDataAlgorithm* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // The new managed object holds whatever pointer bqu returns; no null check is made
            // here, so a zero result gives a wrapper around a zero pointer.
            __result = global::Module1.bqu(__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyDataAlgorithm(__intPtr, false));

        }

    

        /// <summary>Safely cast an object pointer to a vtkPolyDataAlgorithm.</summary>

        public static unsafe vtkPolyDataAlgorithm SafeDownCast(vtkObject o)

        {

            global::vtkObject* __native;

            IntPtr __intPtr;

            global::vtkPolyDataAlgorithm* __result;

            // Casting to vtkObjectBase and calling GetNativePointer means a null o throws
            // NullReferenceException before any native call.
            IntPtr __ptr = ((vtkObjectBase)o).GetNativePointer();

            // Two steps: wj must give a non-null pointer or ApplicationException is thrown, and
            // only then is bqt applied to that pointer.
            __native = global::Module1.wj((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // The result of bqt is wrapped without a null check, so for an object bqt cannot
            // convert the returned wrapper holds a zero pointer rather than being null.
            __result = global::Module1.bqt((global::vtkObjectBase*)__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyDataAlgorithm(__intPtr, false));

        }

    

        /// <summary>Get the output data object for a port on this algorithm.  For filters, if port is unspecified, it defaults to 0.</summary>

        public unsafe vtkPolyData GetOutput(int arg0)

        {

            global::vtkPolyDataAlgorithm* __native;

            IntPtr __intPtr;

            global::vtkPolyData* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // This is the same native function as the parameterless overload, called with the
            // port; no range check on arg0 is made here.
            __result = global::Module1.bqw(__native, arg0);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyData(__intPtr, false));

        }

    

        /// <summary>Get the output data object for port 0 on this algorithm.</summary>

        public unsafe vtkPolyData GetOutput()

        {

            global::vtkPolyDataAlgorithm* __native;

            IntPtr __intPtr;

            global::vtkPolyData* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // Port-less form of the bqw call used by GetOutput(int); the result is likewise
            // wrapped without a null check.
            __result = global::Module1.bqw(__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyData(__intPtr, false));

        }

    

        /// <summary>Get the input data object at a port on this algorithm.  If connection is      not specified, port connection 0 is assumed.  If     connection is out of range, returns NULL.</summary>

        public unsafe vtkDataObject GetInput(int port)

        {

            global::vtkPolyDataAlgorithm* __native;

            IntPtr __intPtr;

            global::vtkDataObject* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // The result is wrapped as a general vtkDataObject, not vtkPolyData; GetPolyDataInput
            // gives a vtkPolyData wrapper for a port.
            __result = global::Module1.bqx(__native, port);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkDataObject(__intPtr, false));

        }

    

        /// <summary>See vtkAlgorithm::GetInputDataObject.</summary>

        public unsafe vtkDataObject GetInput()

        {

            global::vtkPolyDataAlgorithm* __native;

            IntPtr __intPtr;

            global::vtkDataObject* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // Port-less form of bqx; as in GetInput(int), a zero result still yields a wrapper,
            // not null.
            __result = global::Module1.bqx(__native);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkDataObject(__intPtr, false));

        }

    

        /// <summary>Get the input data object at a port as polygonal data.</summary>

        public unsafe vtkPolyData GetPolyDataInput(int port)

        {

            global::vtkPolyDataAlgorithm* __native;

            IntPtr __intPtr;

            global::vtkPolyData* __result;

            IntPtr __ptr = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // Unlike GetInput(int), which calls bqx and returns a vtkDataObject, this calls bqy
            // and wraps the result as vtkPolyData.
            __result = global::Module1.bqy(__native, port);

            __intPtr = new IntPtr((void*)__result);

            return (new vtkPolyData(__intPtr, false));

        }

    

        /// <summary>Assign a data object as input. Note that this method does not      establish a pipeline connection. Use SetInputConnection()     to setup a pipeline connection.</summary>

        public unsafe void SetInput(int arg0, vtkDataObject arg1)

        {

            global::vtkPolyDataAlgorithm* __native;

            global::vtkDataObject* __input;

            IntPtr __instance;

            // The argument is resolved before the instance, so a null arg1 throws
            // NullReferenceException, and a failed xu conversion throws ApplicationException,
            // before m_instance is touched.
            IntPtr __ptr = ((vtkObjectBase)arg1).GetNativePointer();

            __input = global::Module1.xu((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__input == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __instance = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__instance.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // Reached only when both pointers passed their null checks; arg0 is forwarded as the
            // port without any check.
            global::Module1.bqz(__native, arg0, __input);

        }

    

        /// <summary>See vtkAlgorithm::SetInputConnection(int, output)   for details.</summary>

        public unsafe void SetInput(vtkDataObject arg0)

        {

            global::vtkPolyDataAlgorithm* __native;

            global::vtkDataObject* __input;

            IntPtr __instance;

            IntPtr __ptr = ((vtkObjectBase)arg0).GetNativePointer();

            __input = global::Module1.xu((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__input == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __instance = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__instance.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // Same bqz call as SetInput(int, vtkDataObject) with the port argument left out, and
            // the same argument-then-instance checking order.
            global::Module1.bqz(__native, __input);

        }

    

        /// <summary>See vtkAlgorithm::AddInputConnection(int, output) for      details.</summary>

        public unsafe void AddInput(int arg0, vtkDataObject arg1)

        {

            global::vtkPolyDataAlgorithm* __native;

            global::vtkDataObject* __input;

            IntPtr __instance;

            IntPtr __ptr = ((vtkObjectBase)arg1).GetNativePointer();

            __input = global::Module1.xu((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__input == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __instance = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__instance.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            // bra is called here where SetInput calls bqz; the argument is still converted and
            // checked before the instance.
            global::Module1.bra(__native, arg0, __input);

        }

    

        /// <summary>See vtkAlgorithm::AddInputConnection(int, output) for     details.</summary>

        public unsafe void AddInput(vtkDataObject arg0)

        {

            global::vtkPolyDataAlgorithm* __native;

            global::vtkDataObject* __input;

            IntPtr __instance;

            IntPtr __ptr = ((vtkObjectBase)arg0).GetNativePointer();

            __input = global::Module1.xu((global::vtkObjectBase*)__ptr.ToPointer());

            if ((__input == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            __instance = m_instance;

            __native = global::Module1.bqt((global::vtkObjectBase*)__instance.ToPointer());

            if ((__native == null))

                throw new ApplicationException("Could not downcast pointer to native class.");

            global::Module1.bra(__native, __input);

        }

    

        #endregion

    

        #region Constructors

        

        /// <summary>Default Constructor</summary>

        public unsafe vtkPolyDataAlgorithm() : 

                base(false)

        {

            // Stays false unless both the native allocation and SetNativePointer complete; the
            // finally block reads it to decide whether to clean up.
            bool __didCallVirtuals = false;

            try {

                // The base was built with false, so this wrapper has no native object until the
                // pointer returned by bqv is stored here.
                IntPtr __intPtr = new IntPtr((void*)global::Module1.bqv());

                base.SetNativePointer(__intPtr);

                __didCallVirtuals = true;

            }

            finally {

                // If either step above threw, the partly built wrapper is disposed before the
                // exception leaves the constructor; the exception itself is not caught.
                if (!__didCallVirtuals)
                    base.Dispose(true);

            }

        }

    

        /// <summary>
        /// Passes donothing straight to the base and creates no native object itself.
        /// </summary>
        public vtkPolyDataAlgorithm([MarshalAsAttribute(UnmanagedType.U1)] bool donothing) : 

                base(donothing)

        {

        }

    

        /// <summary>Create an object from a native pointer</summary>

        public vtkPolyDataAlgorithm(IntPtr native, [MarshalAsAttribute(UnmanagedType.U1)] bool bConst) : 

                base(native, bConst)

        {

        }

    

        #endregion

    

        #region Destructors

        

        /// <summary>
        /// Empty, but Dispose(true) calls it before the base cleanup, so managed-only teardown
        /// would go here.
        /// </summary>
        private void DestroyManaged()

        {

        }

        

        /// <summary>
        /// With _disposing true, base Dispose(true) runs in finally and so still executes if
        /// DestroyManaged throws; with false, only base Dispose(false) runs and DestroyManaged is
        /// skipped.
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
