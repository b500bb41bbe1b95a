using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Managed wrapper over a native hyper-octree pipeline stage; every member reads the native
    /// pointer held in m_instance and throws if it is zero.
    /// </summary>
    public unsafe class vtkHyperOctreeAlgorithm : vtkAlgorithm
    {
        /// <summary>
        /// The name comes from the native object, so a derived native type reports its own class
        /// name here, not the name of this wrapper.
        /// </summary>
        public new string GetClassName()
        {
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            // A zero pointer means the wrapper was never bound or has been released; throwing here
            // keeps the native call from running on a null object.
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* tempReturn0 = cppCall->GetClassName();
            IntPtr stringReturn0 = new IntPtr(tempReturn0);
            // The native name is read as an ANSI, null-terminated string and copied into a managed
            // string.
            return Marshal.PtrToStringAnsi(stringReturn0);
        }

        /// <summary>
        /// The returned wrapper is built with bConst false around the pointer from NewInstance, so
        /// it is a fresh native object of the same runtime type, not a copy of this one.
        /// </summary>
        public vtkHyperOctreeAlgorithm NewInstance()
        {
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreeAlgorithm* tempReturn0 = cppCall->NewInstance();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctreeAlgorithm ret0 = new vtkHyperOctreeAlgorithm(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// The port number goes to the native call unchecked; the managed side does no range check.
        /// </summary>
        public vtkHyperOctree GetOutput(int arg0)
        {
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // A null native result is wrapped as it is, so the caller gets a wrapper whose pointer
            // is zero, and its next call throws.
            global::vtkHyperOctree* tempReturn0 = cppCall->GetOutput(arg0);
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctree ret0 = new vtkHyperOctree(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Get the output of this filter. If the filter has
        /// more than one output, then use 
        /// GetOutput(int port) instead.
        /// </summary>
        public vtkHyperOctree GetOutput()
        {
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* tempReturn0 = cppCall->GetOutput();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctree ret0 = new vtkHyperOctree(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Get the input data object at a given index.
        /// NOTE: This method returns vtkDataObject,
        /// which does not include some API present in vtkDataSet
        /// and vtkGraph
        /// </summary>
        public vtkDataObject GetInput(int port)
        {
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkDataObject* tempReturn0 = cppCall->GetInput(port);
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkDataObject ret0 = new vtkDataObject(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Get the input data object at a given index.
        /// NOTE: This method returns vtkDataObject,
        /// which does not include some API present in vtkDataSet
        /// and vtkGraph
        /// </summary>
        public vtkDataObject GetInput()
        {
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkDataObject* tempReturn0 = cppCall->GetInput();
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkDataObject ret0 = new vtkDataObject(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Get the input data object at a given index.
        /// </summary>
        public vtkHyperOctree GetHyperOctreeInput(int port)
        {
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctree* tempReturn0 = cppCall->GetHyperOctreeInput(port);
            IntPtr ret_instance0 = new IntPtr(tempReturn0);
            vtkHyperOctree ret0 = new vtkHyperOctree(ret_instance0, false);
            return ret0;
        }

        /// <summary>
        /// Assign a data object as input. Note that this method does not
        /// establish a pipeline connection. Use SetInputConnection()
        /// to setup a pipeline connection.
        /// </summary>
        public void SetInput(int arg0, vtkDataObject arg1)
        {
            // A null arg1 throws NullReferenceException here, before the zero-pointer check is
            // reached.
            global::vtkDataObject* native_arg1 = (global::vtkDataObject*)(arg1.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_arg1)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->SetInput(arg0, native_arg1);
        }

        /// <summary>
        /// Assign a data object as input. Note that this method does not
        /// establish a pipeline connection. Use SetInputConnection()
        /// to setup a pipeline connection.
        /// </summary>
        public void SetInput(vtkDataObject arg0)
        {
            // The same ordering applies here: the input is validated first, and only then this
            // stage.
            global::vtkDataObject* native_arg0 = (global::vtkDataObject*)(arg0.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_arg0)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->SetInput(native_arg0);
        }

        /// <summary>
        /// Add a data object to the list of data objects to be use as input.
        /// Note that this method does not
        /// establish a pipeline connection. Use AddInputConnection()
        /// to setup a pipeline connection.
        /// If the first argument is 0, then all other inputs are removed.
        /// </summary>
        public void AddInput(int arg0, vtkDataObject arg1)
        {
            global::vtkDataObject* native_arg1 = (global::vtkDataObject*)(arg1.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_arg1)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->AddInput(arg0, native_arg1);
        }

        /// <summary>
        /// Add a data object to the list of data objects to be use as input.
        /// Note that this method does not
        /// establish a pipeline connection. Use AddInputConnection()
        /// to setup a pipeline connection.
        /// If the first argument is 0, then all other inputs are removed.
        /// </summary>
        public void AddInput(vtkDataObject arg0)
        {
            global::vtkDataObject* native_arg0 = (global::vtkDataObject*)(arg0.GetNativePointer().ToPointer());
            if (IntPtr.Zero == (IntPtr)native_arg0)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkHyperOctreeAlgorithm* cppCall = (global::vtkHyperOctreeAlgorithm*)(this.m_instance.ToPointer());
            if (IntPtr.Zero == (IntPtr)cppCall)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            cppCall->AddInput(native_arg0);
        }

        /// <summary>
        /// This constructor creates its own native object; base(false) only sets up the wrapper
        /// state before the pointer is assigned.
        /// </summary>
        public vtkHyperOctreeAlgorithm() : base(false)
        {
            bool success = false;
            try
            {
                // If the native New call or SetNativePointer throws, success stays false and the
                // finally block disposes the half-built wrapper, so no partial native state is
                // left.
                IntPtr native = new IntPtr(Native.vtkHyperOctreeAlgorithm_New());
                this.SetNativePointer(native);
                success = true;
            }
            finally
            {
                if (!success)
                {
                    this.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Builds the wrapper without creating a native object; the base class decides what
        /// donothing means.
        /// </summary>
        public vtkHyperOctreeAlgorithm([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer; bConst goes to the base class unchanged, and every
        /// factory-style method here passes false.
        /// </summary>
        public vtkHyperOctreeAlgorithm(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void MarshalDispose()
        {
        }

        /// <summary>
        /// Both branches only forward the flag to the base class; this type has no managed state of
        /// its own to release.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                base.Dispose(true);
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
