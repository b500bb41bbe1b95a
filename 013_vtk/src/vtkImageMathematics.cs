/*
 * Wraps a native image filter whose behaviour is chosen through a family of setters, as the
 * managed class vtkImageMathematics, which derives from vtkThreadedImageAlgorithm. Apart from the
 * class-name, new-instance and cast helpers, every member shown is an argument-free SetOperationTo
 * method. Each setter resolves m_instance through Module1.aak, throws ApplicationException on a
 * null result, and calls one Module1 function between aam and abg. The operation is therefore
 * picked by which native function runs, not by a value passed in. Construction and disposal follow
 * the same create, adopt or defer pattern as the other wrappers here.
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
    
    // vtkImageMathematics
    public class vtkImageMathematics : vtkThreadedImageAlgorithm
        {
            
            /// <summary>
            /// Returns the class name copied from the ANSI string that Module1.kp gives for the
            /// aak-resolved pointer. The result is null if kp returns a zero pointer.
            /// </summary>
            public unsafe string GetClassName()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                // A null result from aak stops the call here, so kp is never given a null pointer.
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                sbyte* gen_ret = global::Module1.kp((global::vtkObjectBase*)pThis);
                global::System.IntPtr tmpVoid = (global::System.IntPtr)gen_ret;
                return Marshal.PtrToStringAnsi(tmpVoid);
            }
            
            /// <summary>
            /// Wraps the pointer returned by Module1.aal in a new managed vtkImageMathematics with
            /// bConst false.
            /// </summary>
            public unsafe vtkImageMathematics NewInstance()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMathematics gen_ret = new vtkImageMathematics(new global::System.IntPtr(Module1.aal(pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Static. The method resolves o's native pointer through jy and throws
            /// ApplicationException if that is null. Otherwise it wraps the aak result without
            /// reading m_instance.
            /// </summary>
            public static unsafe vtkImageMathematics SafeDownCast(vtkObject o)
            {
                global::vtkObject* pThis = global::Module1.jy((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                vtkImageMathematics gen_ret = new vtkImageMathematics(new global::System.IntPtr(Module1.aak((global::vtkObjectBase*)pThis)),false);
                return gen_ret;
            }
            
            /// <summary>
            /// Calls Module1.aam with only the filter pointer. No operand, constant or input image
            /// travels with the call.
            /// </summary>
            public unsafe void SetOperationToAdd()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aam(pThis);
            }
            
            /// <summary>
            /// Same shape as SetOperationToAdd. Only the entry point changes, to aan.
            /// </summary>
            public unsafe void SetOperationToSubtract()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aan(pThis);
            }
            
            /// <summary>
            /// Calls aao. SetOperationToComplexMultiply below uses a separate entry point, aar, so
            /// the two are distinct native calls.
            /// </summary>
            public unsafe void SetOperationToMultiply()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aao(pThis);
            }
            
            /// <summary>
            /// Calls aap. As with every setter here, the pointer check comes first, so a wrapper
            /// whose pointer resolves to null throws before anything native is touched.
            /// </summary>
            public unsafe void SetOperationToDivide()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aap(pThis);
            }
            
            /// <summary>
            /// Calls aaq with just the filter pointer. Nothing on the managed side checks what kind
            /// of data the inputs carry.
            /// </summary>
            public unsafe void SetOperationToConjugate()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aaq(pThis);
            }
            
            /// <summary>
            /// Calls aar. It is kept apart from the plain multiply setter, which calls aao.
            /// </summary>
            public unsafe void SetOperationToComplexMultiply()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aar(pThis);
            }
            
            /// <summary>
            /// Calls aas. Like the other setters, it returns nothing, so a caller cannot tell from
            /// this call which operation is active.
            /// </summary>
            public unsafe void SetOperationToInvert()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aas(pThis);
            }
            
            /// <summary>
            /// Calls aat. SetOperationToCos next calls aau, so the two are separate native entry
            /// points.
            /// </summary>
            public unsafe void SetOperationToSin()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aat(pThis);
            }
            
            /// <summary>
            /// Calls aau with only the filter pointer.
            /// </summary>
            public unsafe void SetOperationToCos()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aau(pThis);
            }
            
            /// <summary>
            /// Calls aav. Exp and Log (aaw) are separate entry points, not one call taking a flag.
            /// </summary>
            public unsafe void SetOperationToExp()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aav(pThis);
            }
            
            /// <summary>
            /// Calls aaw. No input values are checked on the managed side before the native call.
            /// </summary>
            public unsafe void SetOperationToLog()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aaw(pThis);
            }
            
            /// <summary>
            /// Calls aax with no further arguments.
            /// </summary>
            public unsafe void SetOperationToAbsoluteValue()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aax(pThis);
            }
            
            /// <summary>
            /// Calls aay. SetOperationToSquareRoot calls aaz, a different entry point.
            /// </summary>
            public unsafe void SetOperationToSquare()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aay(pThis);
            }
            
            /// <summary>
            /// Calls aaz with only the filter pointer.
            /// </summary>
            public unsafe void SetOperationToSquareRoot()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aaz(pThis);
            }
            
            /// <summary>
            /// Calls aba. SetOperationToMax calls abb; neither passes a value.
            /// </summary>
            public unsafe void SetOperationToMin()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.aba(pThis);
            }
            
            /// <summary>
            /// Calls abb after the usual null check on the aak result.
            /// </summary>
            public unsafe void SetOperationToMax()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abb(pThis);
            }
            
            /// <summary>
            /// Calls abc. SetOperationToATAN2 uses the separate entry point abd.
            /// </summary>
            public unsafe void SetOperationToATAN()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abc(pThis);
            }
            
            /// <summary>
            /// Calls abd with only the filter pointer.
            /// </summary>
            public unsafe void SetOperationToATAN2()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abd(pThis);
            }
            
            /// <summary>
            /// Calls abe. No constant is passed here; only which operation is selected reaches the
            /// native side.
            /// </summary>
            public unsafe void SetOperationToMultiplyByK()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abe(pThis);
            }
            
            /// <summary>
            /// Calls abf, again without any constant.
            /// </summary>
            public unsafe void SetOperationToAddConstant()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abf(pThis);
            }
            
            /// <summary>
            /// Calls abg. This is the last of the operation setters, which run in sequence from aam
            /// to abg.
            /// </summary>
            public unsafe void SetOperationToReplaceCByK()
            {
                global::vtkImageMathematics* pThis = global::Module1.aak((global::vtkObjectBase*)m_instance.ToPointer());
                if (pThis == null)
                {
                    throw new global::System.ApplicationException("Could not downcast pointer to native class.");
                }
        
                Module1.abg(pThis);
            }
            
            /// <summary>
            /// Runs base(false) first. The pointer from Module1.abh is then stored through
            /// SetNativePointer.
            /// </summary>
            public unsafe vtkImageMathematics() : base(false) {
                bool created_native = false;
                try
                {
                    global::System.IntPtr gen_ret = new global::System.IntPtr(Module1.abh());
                    SetNativePointer(gen_ret);
                    // Becomes true only after the store succeeds. The finally block relies on this
                    // flag.
                    created_native = true;
                }
                finally
                {
                    // On a throw from abh or SetNativePointer, base.Dispose(true) runs before the
                    // exception escapes the constructor.
                    if (!created_native)
                    {
                        base.Dispose(true);
                    }
                }
            }
            
            /// <summary>
            /// Defers entirely to the base constructor with donothing. No native object is created
            /// here.
            /// </summary>
            public vtkImageMathematics([MarshalAs(UnmanagedType.U1)] bool donothing)
                : base(donothing)
            {
            }
            
            /// <summary>
            /// Adopts an existing native pointer. Both it and bConst pass to the base unchanged.
            /// </summary>
            public vtkImageMathematics(global::System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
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
                    // A finally block is not cut short by a thread abort, so the base disposal
                    // finishes once it starts.
                    try {} finally {
                        base.Dispose(true);
                    }
                    return;
                }
                
                base.Dispose(false);
            }
        }
}
