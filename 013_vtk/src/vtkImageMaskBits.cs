/*
 * Wraps a native bit-masking image filter as the managed class vtkImageMaskBits, which derives
 * from vtkThreadedImageAlgorithm. Each instance method resolves m_instance through Module1.aaa,
 * throws ApplicationException when the result is null, and then makes exactly one forwarding call.
 * Mask values travel as uint, so they cross into native code without any sign conversion. The five
 * SetOperationTo methods take no arguments; each one calls its own Module1 function. Construction,
 * SafeDownCast and Dispose follow the same create, adopt or defer pattern as vtkImageMask.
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
    
    // vtkImageMaskBits
    public class vtkImageMaskBits : vtkThreadedImageAlgorithm
        {
            
            /// <summary>
            /// Copies the ANSI class-name text that Module1.kp returns into a managed string. kp is
            /// the same entry point the other wrappers use; only the typed pointer passed to it
            /// differs.
            /// </summary>
            public unsafe string GetClassName()
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                // The null check runs before kp, so kp never sees a null pointer.
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                sbyte* gen_ret = global::Module1.kp((global::vtkObjectBase*)pThis);
                global::System.IntPtr tmpVoid = (global::System.IntPtr)gen_ret;
                return Marshal.PtrToStringAnsi(tmpVoid);
            }
            
            /// <summary>
            /// Wraps the pointer returned by Module1.aab in a new vtkImageMaskBits with bConst
            /// false. It is a distinct managed object from this one.
            /// </summary>
            public unsafe vtkImageMaskBits NewInstance()
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMaskBits gen_ret = new vtkImageMaskBits(new global::System.IntPtr(Module1.aab(pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Accepts any vtkObject. Its native pointer goes through Module1.jy and then
            /// Module1.aaa before being wrapped. A null result from jy raises ApplicationException
            /// rather than returning null.
            /// </summary>
            public static unsafe vtkImageMaskBits SafeDownCast(vtkObject o)
            {
                global::vtkObject* pThis = global::Module1.jy((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMaskBits gen_ret = new vtkImageMaskBits(new global::System.IntPtr(Module1.aaa((global::vtkObjectBase*)pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Forwards three masks to Module1.aad unchanged. Because the parameters are uint, a
            /// value such as 0xFFFFFFFF (4294967295) passes through intact rather than becoming -1.
            /// </summary>
            public unsafe void SetMasks(uint mask1, uint mask2, uint mask3)
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aad(pThis, mask1, mask2, mask3);
            }
            
            /// <summary>
            /// This two-mask overload calls the same aad entry point. For example, SetMasks(0xFF00,
            /// 0x00FF) sends exactly those two values in that order.
            /// </summary>
            public unsafe void SetMasks(uint mask1, uint mask2)
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aad(pThis, mask1, mask2);
            }
            
            /// <summary>
            /// A single mask goes to Module1.aac, a different entry point from the aad that
            /// SetMasks uses. So SetMask(x) and SetMasks(x, x) reach different native calls.
            /// </summary>
            public unsafe void SetMask(uint mask)
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aac(pThis, mask);
            }
            
            /// <summary>
            /// Sends only the filter pointer, so the operation is chosen by which function runs.
            /// This one calls aae; Or, Xor, Nand and Nor call aaf, aag, aah and aai.
            /// </summary>
            public unsafe void SetOperationToAnd()
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aae(pThis);
            }
            
            public unsafe void SetOperationToOr()
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aaf(pThis);
            }
            
            public unsafe void SetOperationToXor()
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aag(pThis);
            }
            
            public unsafe void SetOperationToNand()
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aah(pThis);
            }
            
            public unsafe void SetOperationToNor()
            {
                global::vtkImageMaskBits* pThis = global::Module1.aaa((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aai(pThis);
            }
            
            /// <summary>
            /// Runs base(false) first. Module1.aaj then supplies a pointer, which SetNativePointer
            /// stores.
            /// </summary>
            public unsafe vtkImageMaskBits() : base(false) {
                bool created_native = false;
                try
                {
                    global::System.IntPtr gen_ret = new global::System.IntPtr(Module1.aaj());
                    SetNativePointer(gen_ret);
                    // The flag flips only after the pointer has been stored, and the finally block
                    // tests exactly this flag.
                    created_native = true;
                }
                finally
                {
                    // If aaj or SetNativePointer throws, the partly built object is disposed
                    // through base.Dispose(true) before the exception propagates.
                    if (!created_native)
                    {
                        base.Dispose(true);
                    }
                }
            }
            
            /// <summary>
            /// Hands donothing to the base constructor and creates nothing here.
            /// </summary>
            public vtkImageMaskBits([MarshalAs(UnmanagedType.U1)] bool donothing)
                : base(donothing)
            {
            }
            
            /// <summary>
            /// Wraps an existing native pointer and passes bConst through to the base unchanged.
            /// </summary>
            public vtkImageMaskBits(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
                : base(native, bConst)
            {
            }
            /// <summary>
            /// Both disposal paths go to the base. With true, the call runs inside a finally block
            /// and then returns; with false, base.Dispose(false) is called directly.
            /// </summary>
            protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
            {
                if (disposing)
                {
                    // Code in a finally block is not interrupted by a thread abort, so
                    // base.Dispose(true) completes once it has begun.
                    try {} finally {
                        base.Dispose(true);
                    }
                    return;
                }
                
                base.Dispose(false);
            }
        }
}
