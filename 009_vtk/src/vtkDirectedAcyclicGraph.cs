/*
 * Wraps a native directed acyclic graph object for managed code. Each instance method reads
 * m_instance and passes it through Module1.app. If that returns a null pointer, the method throws
 * ApplicationException; otherwise it calls a further native routine with the result. Pointers that
 * come back as objects are wrapped in new managed instances with bConst false. The default
 * constructor stores a native pointer from Module1.apr and disposes itself if that step fails.
 */
namespace vtk
{
    
    using System;
    using System.Runtime.InteropServices;
    
    public  class vtkDirectedAcyclicGraph : vtk.vtkDirectedGraph
    {
        
          public unsafe string GetClassName()
        {
            global::vtkDirectedAcyclicGraph* __cil__ret0;
            System.IntPtr __cil__result1;
            sbyte* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            // A zero result stops the method with an exception, so the following native call never
            // receives a null pointer.
            __cil__ret0 = Module1.app((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.vo((global::vtkObjectBase*)__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            // The returned address is read as a null-terminated ANSI string and turned into a new
            // managed string.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__cil__result1);
        }
        
         public unsafe vtkDirectedAcyclicGraph NewInstance()
        {
            global::vtkDirectedAcyclicGraph* __cil__ret0;
            System.IntPtr __cil__result1;
            global::vtkDirectedAcyclicGraph* __cil__ret2;
            System.IntPtr __cil__arg0 = this.m_instance;
            __cil__ret0 = Module1.app((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.apq(__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            // Each call builds a fresh managed wrapper around the pointer Module1.apq returns,
            // passing false as bConst.
            return new vtk.vtkDirectedAcyclicGraph(__cil__result1, false);
        }
        
         public static unsafe vtk.vtkDirectedAcyclicGraph SafeDownCast(vtk.vtkObject o)
        {
            global::vtkObject* __cil__ret0;
            System.IntPtr __cil__result1;
            global::vtkDirectedAcyclicGraph* __cil__ret2;
            // o is dereferenced before any check, so a null argument raises NullReferenceException
            // rather than the ApplicationException below.
            System.IntPtr __cil__arg0 = o.GetNativePointer();
            __cil__ret0 = Module1.wj((global::vtkObjectBase*)__cil__arg0.ToPointer());
            if ((0 == ((nint)__cil__ret0)))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            __cil__ret2 = Module1.app((global::vtkObjectBase*)__cil__ret0);
            __cil__result1 = new System.IntPtr(__cil__ret2);
            return new vtk.vtkDirectedAcyclicGraph(__cil__result1, false);
        }
        
          public unsafe vtkDirectedAcyclicGraph() : 
                base(false)
        {
            // The flag turns true only after SetNativePointer returns. If Module1.apr or
            // SetNativePointer throws, the finally block sees false and calls Dispose(true) before
            // the exception leaves the constructor.
            bool __cil__dispose = false;
            try
            {
                System.IntPtr __cil__temp = new System.IntPtr(Module1.apr());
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
        
         public vtkDirectedAcyclicGraph([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }

        public vtkDirectedAcyclicGraph(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        /// <summary>
        /// Both branches forward the same flag to the base class, so the effect matches
        /// base.Dispose(a).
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
