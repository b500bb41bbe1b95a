/*
 * Wraps a native iterator over the edges leaving one vertex of a graph, with the same shape as the
 * in-edge iterator. A caller binds it with Initialize(graph, vertex), then alternates HasNext and
 * NextGraphEdge, each edge coming back as a new vtkGraphEdge wrapper. Every instance method first
 * downcasts m_instance and throws ApplicationException when the result is zero.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace vtk
{

    public partial class vtkOutEdgeIterator : vtkObject
    {

        public new string GetClassName()
        {
            IntPtr native = vtkOutEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr str = vtkOutEdgeIterator_GetClassName_119(native);
            return Marshal.PtrToStringAnsi(str);
        }

        public new vtkOutEdgeIterator NewInstance()
        {
            IntPtr native = vtkOutEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr retObj = vtkOutEdgeIterator_NewInstance_120(native);
            return new vtkOutEdgeIterator(retObj, false);
        }

        /// <summary>
        /// o's pointer must pass the generic object downcast, which throws on zero; the result of
        /// the second, iterator-specific downcast is wrapped directly with no further check.
        /// </summary>
        public static new vtkOutEdgeIterator SafeDownCast(vtkObject o)
        {
            IntPtr base1 = ((vtkObjectBase)o).GetNativePointer();
            IntPtr ptr = vtkObject_SafeDownCast_3(base1);
            if (ptr == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr ret = vtkOutEdgeIterator_SafeDownCast(ptr);
            return new vtkOutEdgeIterator(ret, false);
        }

        /// <summary>
        /// The graph argument is validated first, so a bad g throws before this iterator's own
        /// pointer is checked; v reaches the native call unchanged.
        /// </summary>
        public void Initialize(vtkGraph g, int v)
        {
            IntPtr native_g = vtkGraph_SafeDownCast(((vtkObjectBase)g).GetNativePointer());
            if (native_g == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr native = vtkOutEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkOutEdgeIterator_Initialize_121(native, native_g, v);
        }

        /// <summary>
        /// Each call returns a distinct managed wrapper around the native edge pointer, constructed
        /// with false as the second argument.
        /// </summary>
        public vtkGraphEdge NextGraphEdge()
        {
            IntPtr native = vtkOutEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr retObj = vtkOutEdgeIterator_NextGraphEdge_122(native);
            return new vtkGraphEdge(retObj, false);
        }

        /// <summary>
        /// Returns the native flag directly, with no managed-side state involved.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public bool HasNext()
        {
            IntPtr native = vtkOutEdgeIterator_SafeDownCast(m_instance);
            if (native == IntPtr.Zero)
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkOutEdgeIterator_HasNext_123(native);
        }

        /// <summary>
        /// The success flag lets the finally block dispose the base only when creating or attaching
        /// the native iterator threw.
        /// </summary>
        public vtkOutEdgeIterator()
            : base(false)
        {
            bool success = false;
            try
            {
                IntPtr ret = vtkOutEdgeIterator_vtkOutEdgeIterator_124();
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

        public vtkOutEdgeIterator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) { }
        public vtkOutEdgeIterator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) { }

        /// <summary>
        /// Adds no cleanup of its own; disposal is entirely vtkObject's.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            base.Dispose(disposing);
        }

    }
}
