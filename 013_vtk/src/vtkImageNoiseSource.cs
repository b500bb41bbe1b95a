/*
 * Wraps a native image source as the managed class vtkImageNoiseSource. It derives directly from
 * vtkImageAlgorithm, not from a threaded or spatial filter. Each instance method resolves
 * m_instance through Module1.abp, throws ApplicationException on a null result, and then makes one
 * native call. The only setting forwarded is a six-int whole extent. Construction and Dispose
 * follow the same create, adopt or defer pattern as the other wrappers.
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
    
    // vtkImageNoiseSource
    public class vtkImageNoiseSource : vtkImageAlgorithm
        {
            
            /// <summary>
            /// Copies the ANSI class name returned by Module1.kp into a managed string. The result
            /// is null if that pointer is zero.
            /// </summary>
            public unsafe string GetClassName()
            {
                global::vtkImageNoiseSource* pThis = global::Module1.abp((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                sbyte* gen_ret = global::Module1.kp((global::vtkObjectBase*)pThis);
                global::System.IntPtr tmpVoid = (global::System.IntPtr)gen_ret;
                return Marshal.PtrToStringAnsi(tmpVoid);
            }
            
            /// <summary>
            /// Wraps the pointer returned by Module1.abq in a new vtkImageNoiseSource with bConst
            /// false.
            /// </summary>
            public unsafe vtkImageNoiseSource NewInstance()
            {
                global::vtkImageNoiseSource* pThis = global::Module1.abp((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageNoiseSource gen_ret = new vtkImageNoiseSource(new global::System.IntPtr(Module1.abq(pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Static. The method passes o's native pointer through jy and then abp. A null result
            /// from jy throws ApplicationException rather than returning null.
            /// </summary>
            public static unsafe vtkImageNoiseSource SafeDownCast(vtkObject o)
            {
                global::vtkObject* pThis = global::Module1.jy((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageNoiseSource gen_ret = new vtkImageNoiseSource(new global::System.IntPtr(Module1.abp((global::vtkObjectBase*)pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Forwards six ints to Module1.abr in the order xMinx, xMax, yMin, yMax, zMin, zMax.
            /// For example, SetWholeExtent(0, 63, 0, 63, 0, 0) sends exactly those six values. The
            /// managed side checks neither the ordering nor the sign of the values.
            /// </summary>
            public unsafe void SetWholeExtent(int xMinx, int xMax, int yMin, int yMax, int zMin, int zMax)
            {
                global::vtkImageNoiseSource* pThis = global::Module1.abp((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abr(pThis, xMinx, xMax, yMin, yMax, zMin, zMax);
            }
            
            /// <summary>
            /// Runs base(false), then stores the pointer created by Module1.abs through
            /// SetNativePointer.
            /// </summary>
            public unsafe vtkImageNoiseSource() : base(false) {
                bool created_native = false;
                try
                {
                    global::System.IntPtr gen_ret = new global::System.IntPtr(Module1.abs());
                    SetNativePointer(gen_ret);
                    // Marks success only after the store, which is the condition the finally block
                    // tests.
                    created_native = true;
                }
                finally
                {
                    // On a throw from abs or SetNativePointer, base.Dispose(true) runs before the
                    // exception leaves the constructor.
                    if (!created_native)
                    {
                        base.Dispose(true);
                    }
                }
            }
            
            /// <summary>
            /// Defers to the base constructor with donothing. No native object is created here.
            /// </summary>
            public vtkImageNoiseSource([MarshalAs(UnmanagedType.U1)] bool donothing)
                : base(donothing)
            {
            }
            
            /// <summary>
            /// Adopts an existing native pointer and passes it and bConst to the base unchanged.
            /// </summary>
            public vtkImageNoiseSource(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
                : base(native, bConst)
            {
            }
            /// <summary>
            /// With disposing true, it calls base.Dispose(true) inside a finally block and returns.
            /// Otherwise it calls base.Dispose(false).
            /// </summary>
            protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
            {
                if (disposing)
                {
                    // A finally block is not cut short by a thread abort, so base.Dispose(true)
                    // completes once it starts.
                    try {} finally {
                        base.Dispose(true);
                    }
                    return;
                }
                
                base.Dispose(false);
            }
        }
}
