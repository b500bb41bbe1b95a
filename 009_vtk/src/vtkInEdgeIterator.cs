/*
 * Wraps a native iterator over the edges entering one vertex of a graph. Callers bind it with
 * Initialize(graph, vertex), then loop while HasNext is true, taking each edge from NextGraphEdge
 * as a new vtkGraphEdge wrapper. Every instance method resolves m_instance through the iterator's
 * downcast and throws ApplicationException on zero before any native call.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace vtk
{

    public partial class vtkInEdgeIterator : vtkObject
    {

        public new string GetClassName()
        {
            IntPtr native = vtkInEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr str = vtkInEdgeIterator_GetClassName_79(native);
            return Marshal.PtrToStringAnsi(str);
        }

        public new vtkInEdgeIterator NewInstance()
        {
            IntPtr native = vtkInEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr retObj = vtkInEdgeIterator_NewInstance_80(native);
            return new vtkInEdgeIterator(retObj, false);
        }

        /// <summary>
        /// Unlike the per-instance checks, a zero from the final iterator downcast returns null
        /// instead of throwing, so callers can test whether o is an in-edge iterator; a zero from
        /// the first, generic downcast still throws.
        /// </summary>
        public static new vtkInEdgeIterator SafeDownCast(vtkObject o)
        {
            IntPtr base1 = ((vtkObjectBase)o).GetNativePointer();
            IntPtr ptr = vtkObject_SafeDownCast_3(base1);
            if (ptr == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr ret = vtkInEdgeIterator_SafeDownCast(ptr);
            if (ret == IntPtr.Zero)
            {
                return null;
            }
            return new vtkInEdgeIterator(ret, false);
        }

        /// <summary>
        /// g is checked before this iterator, and v is handed to the native side as is, with no
        /// managed range check against g's vertices.
        /// </summary>
        public void Initialize(vtkGraph g, int v)
        {
            IntPtr native_g = vtkGraph_SafeDownCast(((vtkObjectBase)g).GetNativePointer());
            if (native_g == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr native = vtkInEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkInEdgeIterator_Initialize_81(native, native_g, v);
        }

        /// <summary>
        /// Meant to follow a true HasNext after Initialize; each call wraps whatever pointer the
        /// native iterator returns in a new vtkGraphEdge.
        /// </summary>
        public vtkGraphEdge NextGraphEdge()
        {
            IntPtr native = vtkInEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr retObj = vtkInEdgeIterator_NextGraphEdge_82(native);
            return new vtkGraphEdge(retObj, false);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public bool HasNext()
        {
            IntPtr native = vtkInEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkInEdgeIterator_HasNext_83(native);
        }

        /// <summary>
        /// If the native constructor or SetNativePointer throws, success stays false and the base
        /// is disposed before the exception propagates.
        /// </summary>
        public vtkInEdgeIterator()
            : base(false)
        {
            bool success = false;
            try
            {
                IntPtr ret = vtkInEdgeIterator_vtkInEdgeIterator_84();
                SetNativePointer(ret);
                success = true;
            }
            finally
            {
                if (!success)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Both forward their arguments to vtkObject's matching constructors and create no native
        /// object themselves.
        /// </summary>
        public vtkInEdgeIterator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkInEdgeIterator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }

    }
}
