/*
 * Wraps a native image-mask filter object in the managed class vtkImageMask, which derives from
 * vtkThreadedImageAlgorithm. Every instance method except Dispose passes the stored m_instance
 * pointer through Module1.zt and throws ApplicationException if that gives null. Only after that
 * check does it forward its arguments to a single Module1 function. The two input setters resolve
 * their vtkImageData argument before the filter's own pointer, so an unusable input fails first. A
 * constructor can create a fresh native object, adopt an existing pointer, or defer to the base
 * class, and Dispose hands all cleanup to the base.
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
    
    // vtkImageMask
    public class vtkImageMask : vtkThreadedImageAlgorithm
        {
            
            /// <summary>
            /// Copies the ANSI, null-terminated text that Module1.kp returns into a new managed
            /// string. Marshal.PtrToStringAnsi yields null when that pointer is zero.
            /// </summary>
            public unsafe string GetClassName()
            {
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                // The check turns a null result from zt into an ApplicationException, so kp is
                // never handed a null pointer.
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                sbyte* gen_ret = global::Module1.kp((global::vtkObjectBase*)pThis);
                global::System.IntPtr tmpVoid = (global::System.IntPtr)gen_ret;
                return Marshal.PtrToStringAnsi(tmpVoid);
            }
            
            /// <summary>
            /// Wraps the pointer that Module1.zu returns for this object in a new managed
            /// vtkImageMask, passing false for bConst. The result is a separate managed object from
            /// this one.
            /// </summary>
            public unsafe vtkImageMask NewInstance()
            {
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMask gen_ret = new vtkImageMask(new global::System.IntPtr(Module1.zu(pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Static, so m_instance is never read. The method reads o's native pointer, passes it
            /// through Module1.jy and then Module1.zt, and wraps the outcome. If jy gives null, it
            /// throws ApplicationException instead of returning null.
            /// </summary>
            public static unsafe vtkImageMask SafeDownCast(vtkObject o)
            {
                global::vtkObject* pThis = global::Module1.jy((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMask gen_ret = new vtkImageMask(new global::System.IntPtr(Module1.zt((global::vtkObjectBase*)pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// The three SetMaskedOutputValue overloads send three, two or one doubles unchanged to
            /// Module1.zv. For example, SetMaskedOutputValue(1.0, 0.5) sends exactly (1.0, 0.5),
            /// and nothing on the managed side pads it to three values.
            /// </summary>
            public unsafe void SetMaskedOutputValue(double v1, double v2, double v3)
            {
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.zv(pThis, v1, v2, v3);
            }
            
            public unsafe void SetMaskedOutputValue(double v1, double v2)
            {
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.zv(pThis, v1, v2);
            }
            
            public unsafe void SetMaskedOutputValue(double v)
            {
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.zv(pThis, v);
            }
            
            /// <summary>
            /// Returns the int from Module1.zw as is. Nothing is cached, so each call asks the
            /// native object again.
            /// </summary>
            public unsafe int GetMaskedOutputValueLength()
            {
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
                
                return Module1.zw(pThis);
            }
            
            /// <summary>
            /// The argument is resolved through Module1.lj and checked before the filter's own
            /// pointer is looked up. An input that yields null therefore throws
            /// ApplicationException without zt ever running.
            /// </summary>
            public unsafe void SetImageInput(vtkImageData @in)
            {
                global::vtkImageData* p1 = global::Module1.lj((global::vtkObjectBase*)((vtkObjectBase)@in).GetNativePointer().ToPointer());
                if (p1 == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                // Both pointers are known to be non-null here. zy receives the filter first and
                // the image second.
                Module1.zy(pThis, p1);
            }
            
            /// <summary>
            /// Follows the same order of checks as SetImageInput, but hands the image to Module1.zz
            /// instead of zy.
            /// </summary>
            public unsafe void SetMaskInput(vtkImageData @in)
            {
                global::vtkImageData* p1 = global::Module1.lj((global::vtkObjectBase*)((vtkObjectBase)@in).GetNativePointer().ToPointer());
                if (p1 == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                global::vtkImageMask* pThis = global::Module1.zt((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.zz(pThis, p1);
            }
            
            /// <summary>
            /// Runs base(false) first. Module1.zx then supplies the native pointer, which
            /// SetNativePointer stores.
            /// </summary>
            public unsafe vtkImageMask() : base(false) {
                bool created_native = false;
                try
                {
                    global::System.IntPtr gen_ret = new global::System.IntPtr(Module1.zx());
                    SetNativePointer(gen_ret);
                    // Set only after SetNativePointer returns, so the flag is true exactly when
                    // both the native call and the store succeeded.
                    created_native = true;
                }
                finally
                {
                    // If zx or SetNativePointer threw, the flag is still false, and
                    // base.Dispose(true) runs before the exception leaves the constructor. On
                    // success nothing is disposed.
                    if (!created_native)
                    {
                        base.Dispose(true);
                    }
                }
            }
            
            /// <summary>
            /// Passes donothing straight to the base constructor and creates no native object here.
            /// MarshalAs U1 marshals the bool as a single byte.
            /// </summary>
            public vtkImageMask([MarshalAs(UnmanagedType.U1)] bool donothing)
                : base(donothing)
            {
            }
            
            /// <summary>
            /// Adopts an existing native pointer and its bConst flag, both handed to the base
            /// unchanged. NewInstance and SafeDownCast call this with bConst false.
            /// </summary>
            public vtkImageMask(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
                : base(native, bConst)
            {
            }
            /// <summary>
            /// With disposing true, it calls base.Dispose(true) and returns. With false, it calls
            /// base.Dispose(false). No cleanup is done at this level.
            /// </summary>
            protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
            {
                if (disposing)
                {
                    // A finally block is not cut short by a thread abort, so base.Dispose(true)
                    // runs to completion once it has started.
                    try {} finally {
                        base.Dispose(true);
                    }
                    return;
                }
                
                base.Dispose(false);
            }
        }
}
