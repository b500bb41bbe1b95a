/*
 * Wraps a native padding filter as the managed class vtkImageMirrorPad, which derives from
 * vtkImagePadFilter. Beyond the class-name, new-instance and cast helpers, it adds no setters of
 * its own. Every instance method resolves m_instance through Module1.abm and throws
 * ApplicationException on null. Construction and disposal follow the same create, adopt or defer
 * pattern as the other wrappers.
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
    
    // vtkImageMirrorPad
    public class vtkImageMirrorPad : vtkImagePadFilter
        {
            
            /// <summary>
            /// Returns the class name that Module1.kp reports, copied from ANSI text into a managed
            /// string. The result is null if kp returns a zero pointer.
            /// </summary>
            public unsafe string GetClassName()
            {
                global::vtkImageMirrorPad* pThis = global::Module1.abm((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                sbyte* gen_ret = global::Module1.kp((global::vtkObjectBase*)pThis);
                global::System.IntPtr tmpVoid = (global::System.IntPtr)gen_ret;
                return Marshal.PtrToStringAnsi(tmpVoid);
            }
            
            /// <summary>
            /// Wraps Module1.abn's returned pointer in a new managed vtkImageMirrorPad with bConst
            /// false.
            /// </summary>
            public unsafe vtkImageMirrorPad NewInstance()
            {
                global::vtkImageMirrorPad* pThis = global::Module1.abm((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMirrorPad gen_ret = new vtkImageMirrorPad(new global::System.IntPtr(Module1.abn(pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Static. It resolves o through jy and throws ApplicationException if the result is
            /// null, then wraps the abm result.
            /// </summary>
            public static unsafe vtkImageMirrorPad SafeDownCast(vtkObject o)
            {
                global::vtkObject* pThis = global::Module1.jy((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMirrorPad gen_ret = new vtkImageMirrorPad(new global::System.IntPtr(Module1.abm((global::vtkObjectBase*)pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Runs base(false), then stores the pointer from Module1.abo through SetNativePointer.
            /// </summary>
            public unsafe vtkImageMirrorPad() : base(false) {
                bool created_native = false;
                try
                {
                    global::System.IntPtr gen_ret = new global::System.IntPtr(Module1.abo());
                    SetNativePointer(gen_ret);
                    // The flag turns true only once the pointer has been stored.
                    created_native = true;
                }
                finally
                {
                    // If abo or SetNativePointer threw, base.Dispose(true) cleans up before the
                    // exception leaves.
                    if (!created_native)
                    {
                        base.Dispose(true);
                    }
                }
            }
            
            /// <summary>
            /// Hands donothing to the base constructor without creating anything here.
            /// </summary>
            public vtkImageMirrorPad([MarshalAs(UnmanagedType.U1)] bool donothing)
                : base(donothing)
            {
            }
            
            /// <summary>
            /// Adopts an existing native pointer. bConst is passed through unchanged.
            /// </summary>
            public vtkImageMirrorPad(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
                : base(native, bConst)
            {
            }
            /// <summary>
            /// Forwards disposal to the base: with true, inside a finally block and then returns;
            /// with false, directly.
            /// </summary>
            protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
            {
                if (disposing)
                {
                    // Code in a finally block is not interrupted by a thread abort, so the base
                    // disposal finishes once begun.
                    try {} finally {
                        base.Dispose(true);
                    }
                    return;
                }
                
                base.Dispose(false);
            }
        }
}
