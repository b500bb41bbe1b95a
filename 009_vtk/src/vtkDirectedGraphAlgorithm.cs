/*
 * Wraps a native directed graph algorithm so managed code can set its inputs and fetch its
 * outputs. Every instance method first turns m_instance into a typed pointer through Module1.aps
 * and throws ApplicationException when that gives zero. SetInput runs the same kind of check on
 * its argument before that. Inputs go to Module1.apv with or without an index, and outputs come
 * back from Module1.apu wrapped as new vtkDirectedGraph objects. Construction uses Module1.apw for
 * the native pointer and disposes the half-built object if setup throws.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
     public  class vtkDirectedGraphAlgorithm : vtk.vtkAlgorithm
    {
        
          public unsafe string GetClassName()
        {
            global::vtkDirectedGraphAlgorithm* __cil__ret0;
            System.IntPtr __cil__result1;
            sbyte* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            // Module1.aps is the gate for every instance call in this class; a zero pointer ends
            // the call with an exception before any native work is done.
            __cil__ret0 = Module1.aps((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.vo((global::vtkObjectBase*)__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__cil__result1);
        }
        
         public unsafe vtkDirectedGraphAlgorithm NewInstance()
        {
            global::vtkDirectedGraphAlgorithm* __cil__ret0;
            System.IntPtr __cil__result1;
            global::vtkDirectedGraphAlgorithm* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aps((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The result of Module1.apt is wrapped with bConst false in a new
            // vtkDirectedGraphAlgorithm on every call.
            __cil__ret2 = Module1.apt(__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            return new vtk.vtkDirectedGraphAlgorithm(__cil__result1, false);
        }
        
         public static unsafe vtk.vtkDirectedGraphAlgorithm SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* __cil__ret0;
            System.IntPtr __cil__result1;
            global::vtkDirectedGraphAlgorithm* __cil__ret2;
            // A null o fails here with NullReferenceException; a pointer that fails the first
            // native check fails with ApplicationException.
            System.IntPtr __cil__arg0 = o.GetNativePointer();
            __cil__ret0 = Module1.wj((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The checked pointer then passes through Module1.aps, the same call the instance
            // methods use, and the result is wrapped with bConst false.
            __cil__ret2 = Module1.aps((global::vtkObjectBase*)__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            return new vtk.vtkDirectedGraphAlgorithm(__cil__result1, false);
        }
        
         /// <summary>
         /// index is handed unchanged to Module1.apu, with no range check in managed code. Each
         /// call wraps the returned pointer in a new vtkDirectedGraph, so two calls give two
         /// distinct managed objects.
         /// </summary>
         public unsafe vtkDirectedGraph GetOutput(int index)
        {
            global::vtkDirectedGraphAlgorithm* __cil__ret0;
            System.IntPtr __cil__result1;
            global::vtkDirectedGraph* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aps((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.apu(__cil__ret0, index);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            return new vtk.vtkDirectedGraph(__cil__result1, false);
        }
        
         /// <summary>
         /// Follows the same path as GetOutput(int) but calls the overload of Module1.apu that
         /// takes no index.
         /// </summary>
         public unsafe vtkDirectedGraph GetOutput()
        {
            global::vtkDirectedGraphAlgorithm* __cil__ret0;
            System.IntPtr __cil__result1;
            global::vtkDirectedGraph* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.aps((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.apu(__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            return new vtk.vtkDirectedGraph(__cil__result1, false);
        }
        
        public unsafe void SetInput(int index, vtk.vtkDataObject obj)
        {
            global::vtkDirectedGraphAlgorithm* __cil__ret0;
            global::vtkDataObject* __cil__ret1;
            // The argument is validated before this instance. A null obj throws
            // NullReferenceException, and an obj whose pointer fails the native check throws
            // ApplicationException, both before the algorithm's own pointer is read.
            System.IntPtr __cil__arg0 = obj.GetNativePointer();
            __cil__ret1 = Module1.xu((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret1)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr __cil__arg2 = this.m_instance;
            __cil__ret0 = Module1.aps((global::vtkObjectBase*)__cil__arg2.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Only after both pointers are non-zero is the input handed to Module1.apv together
            // with index.
            Module1.apv(__cil__ret0, index, __cil__ret1);
        }
        
         public unsafe void SetInput(vtk.vtkDataObject obj)
        {
            global::vtkDirectedGraphAlgorithm* __cil__ret0;
            global::vtkDataObject* __cil__ret1;
            System.IntPtr __cil__arg0 = obj.GetNativePointer();
            __cil__ret1 = Module1.xu((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret1)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            System.IntPtr __cil__arg2 = this.m_instance;
            __cil__ret0 = Module1.aps((global::vtkObjectBase*)__cil__arg2.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The overload of Module1.apv without an index is used here; both pointers were
            // checked in the same order as above.
            Module1.apv(__cil__ret0, __cil__ret1);
        }
        
        public unsafe vtkDirectedGraphAlgorithm() : 
                base(false)
        {
            // If Module1.apw or SetNativePointer throws, the flag stays false and the finally
            // block disposes this object before the exception propagates.
            bool __cil__dispose = false;
            try
            {
                System.IntPtr __cil__temp = new System.IntPtr(Module1.apw());
                this.SetNativePointer(__cil__temp);
                __cil__dispose = true;
            }
            finally
            {
                if ((__cil__dispose == false))
                {
                    this.Dispose(true);
                }
            }
        }
        
         /// <summary>
         /// Passes donothing straight to the base constructor. The default constructor uses this
         /// path with false before attaching a pointer of its own.
         /// </summary>
         public vtkDirectedGraphAlgorithm([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native pointer; every wrapper this class creates passes false for
        /// bConst.
        /// </summary>
        public vtkDirectedGraphAlgorithm(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// The flag is forwarded unchanged in both branches, so this behaves as base.Dispose(a).
        /// </summary>
        protected  override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool a)
        {
            if ((a == false))
            {
                base.Dispose(false);
            }
            else
            {
                base.Dispose(true);
            }
        }
    }
}
