/*
 * Wraps a native primitive painter that derives from vtkPolyDataPainter on the managed side, and
 * exposes only class-name lookup, NewInstance, construction and disposal. Each of its two instance
 * methods downcasts m_instance with vtkPrimitivePainter_Downcast and throws ApplicationException
 * if that yields null.
 */
namespace vtk
{
    using Microsoft.VisualArts.CWrapper;
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// <para>
    /// Painter that renders primitives.
    /// </para>
    ///  Summary
    /// <para>
    /// This painter does the low level rendering calls.
    /// </para>
    /// </summary>
    public class vtkPrimitivePainter : vtkPolyDataPainter
    {
        
        /// <summary>
        /// Reads the native class name through the vtkObjectBase view after the painter downcast
        /// succeeds. A zero string pointer becomes null.
        /// </summary>
        public unsafe string GetClassName()
        {
            VTK.vtkPrimitivePainter* vtkPrimitivePainterInstance;
            VTK.vtkObjectBase* vtkPrimitivePainterInstanceAsVtkObjectBase;
            sbyte* pReturnValue;
            IntPtr vtkPrimitivePainterInstanceTemp = m_instance;
            vtkPrimitivePainterInstance = VTK.vtkPrimitivePainter_Downcast((VTK.vtkObjectBase*)((void*)vtkPrimitivePainterInstanceTemp));
            if ((vtkPrimitivePainterInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkPrimitivePainterInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkPrimitivePainterInstance));
            pReturnValue = VTK.vtkObjectBase_GetClassName(vtkPrimitivePainterInstanceAsVtkObjectBase);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// Has the native painter create a new object of its own class and wraps the returned
        /// pointer in a new managed vtkPrimitivePainter with bConst false.
        /// </summary>
        public unsafe vtkPrimitivePainter NewInstance()
        {
            VTK.vtkPrimitivePainter* vtkPrimitivePainterInstance;
            VTK.vtkObjectBase* vtkPrimitivePainterInstanceAsVtkObjectBase;
            VTK.vtkPrimitivePainter* pReturnValue;
            IntPtr vtkPrimitivePainterInstanceTemp = m_instance;
            vtkPrimitivePainterInstance = VTK.vtkPrimitivePainter_Downcast((VTK.vtkObjectBase*)((void*)vtkPrimitivePainterInstanceTemp));
            if ((vtkPrimitivePainterInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkPrimitivePainterInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkPrimitivePainterInstance));
            pReturnValue = VTK.vtkPrimitivePainter_NewInstance(vtkPrimitivePainterInstance);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return new vtkPrimitivePainter(pReturnValue_Ptr, false);
        }
        
        public unsafe vtkPrimitivePainter()
            : 
                base(false)
        {
            // The flag turns true only after vtkPrimitivePainter_New returns and the pointer is
            // stored. On any earlier exception, the finally block calls base.Dispose(true) before
            // the exception leaves the constructor.
            bool _disposed = false;
            try
            {
                IntPtr vtkPrimitivePainterInstance = ((IntPtr)(VTK.vtkPrimitivePainter_New()));
                base.SetNativePointer(vtkPrimitivePainterInstance);
                _disposed = true;
            }
            finally
            {
                if ((_disposed == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards the flag to the vtkPolyDataPainter constructor and creates no native painter.
        /// </summary>
        public vtkPrimitivePainter([MarshalAs(UnmanagedType.U1)] bool donothing)
            : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a painter pointer that already exists; NewInstance creates its result this way.
        /// </summary>
        public vtkPrimitivePainter(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// No painter-specific unmanaged state is held, so this step is empty.
        /// </summary>
        private void ReleaseUnmanagedResources()
        {
        }
        
        /// <summary>
        /// The disposing path pairs the empty local step with base.Dispose(true) in a finally
        /// block. The other path calls base.Dispose(false) alone.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if ((disposing == true))
            {
                try {
                    this.ReleaseUnmanagedResources();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
