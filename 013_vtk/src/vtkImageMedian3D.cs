/*
 * Wraps a native median filter as the managed class vtkImageMedian3D. Unlike the other filters
 * here, it derives from vtkImageSpatialAlgorithm. Every instance method resolves m_instance
 * through Module1.abi and throws ApplicationException on a null result before making its single
 * native call. The only setting forwarded is a three-part int kernel size, passed to Module1.abl.
 * Construction and Dispose follow the same create, adopt or defer pattern as the other wrappers.
 */
namespace vtk
{
    using global::System;
    using global::System.Collections;
    using global::System.Collections.Generic;
    using global::System.Diagnostics;
    using global::System.Linq;
    using global::System.Text;
    using global::System.Runtime.InteropServices;
    
    // vtkImageMedian3D
    public class vtkImageMedian3D : vtkImageSpatialAlgorithm
        {
            
            /// <summary>
            /// Copies the ANSI class name from Module1.kp into a managed string. The result is null
            /// if kp returns a zero pointer.
            /// </summary>
            public unsafe string GetClassName()
            {
                global::vtkImageMedian3D* pThis = global::Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                sbyte* gen_ret = global::Module1.kp((global::vtkObjectBase*)pThis);
                global::System.IntPtr tmpVoid = (global::System.IntPtr)gen_ret;
                return Marshal.PtrToStringAnsi(tmpVoid);
            }
            
            /// <summary>
            /// Wraps the pointer from Module1.abj in a new vtkImageMedian3D with bConst false.
            /// </summary>
            public unsafe vtkImageMedian3D NewInstance()
            {
                global::vtkImageMedian3D* pThis = global::Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMedian3D gen_ret = new vtkImageMedian3D(new global::System.IntPtr(Module1.abj(pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Static. The method passes o's native pointer through jy and then abi. A null result
            /// from jy throws ApplicationException instead of producing a null result.
            /// </summary>
            public static unsafe vtkImageMedian3D SafeDownCast(vtkObject o)
            {
                global::vtkObject* pThis = global::Module1.jy((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMedian3D gen_ret = new vtkImageMedian3D(new global::System.IntPtr(Module1.abi((global::vtkObjectBase*)pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Forwards size0, size1 and size2 to Module1.abl in that order. For example,
            /// SetKernelSize(3, 3, 1) sends (3, 3, 1). No range check is made here, so zero or
            /// negative values reach the native call unchanged.
            /// </summary>
            public unsafe void SetKernelSize(int size0, int size1, int size2)
            {
                global::vtkImageMedian3D* pThis = global::Module1.abi((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abl(pThis, size0, size1, size2);
            }
            
            /// <summary>
            /// Runs base(false), then stores the pointer from Module1.abk through SetNativePointer.
            /// </summary>
            public unsafe vtkImageMedian3D() : base(false) {
                bool created_native = false;
                try
                {
                    global::System.IntPtr gen_ret = new global::System.IntPtr(Module1.abk());
                    SetNativePointer(gen_ret);
                    // Set only after SetNativePointer returns, so it is false whenever creation or
                    // storage threw.
                    created_native = true;
                }
                finally
                {
                    // A failed construction disposes through base.Dispose(true) before the
                    // exception propagates.
                    if (!created_native)
                    {
                        base.Dispose(true);
                    }
                }
            }
            
            /// <summary>
            /// Passes donothing to the base and creates no native object here.
            /// </summary>
            public vtkImageMedian3D([MarshalAs(UnmanagedType.U1)] bool donothing)
                : base(donothing)
            {
            }
            
            /// <summary>
            /// Adopts an existing native pointer and bConst, both handed to the base.
            /// </summary>
            public vtkImageMedian3D(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
                : base(native, bConst)
            {
            }
            /// <summary>
            /// Sends disposing true or false to the base. The true path runs inside a finally block
            /// and then returns early.
            /// </summary>
            protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
            {
                if (disposing)
                {
                    // A finally block is not interrupted by a thread abort, so base.Dispose(true)
                    // completes.
                    try {} finally {
                        base.Dispose(true);
                    }
                    return;
                }
                
                base.Dispose(false);
            }
        }
}
