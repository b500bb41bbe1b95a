/*
 * Wraps a native algorithm whose outputs are vtkTree objects. Every instance method converts
 * m_instance to a native pointer, runs it through Module1.cgo, and throws ApplicationException on
 * a null result before calling the Module1 function for that operation. Data objects go in through
 * the SetInput overloads, which check the argument before this instance. Outputs are returned as
 * new vtkTree wrappers. The constructors either attach a freshly returned native pointer or wrap
 * an existing one, and Dispose defers to vtkAlgorithm.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkTreeAlgorithm : vtkAlgorithm
    {
        /// <summary>
        /// The native name is copied into a managed string by Marshal.PtrToStringAnsi. Declared
        /// new, it is chosen only when the caller's static type is vtkTreeAlgorithm.
        /// </summary>
        public new string GetClassName()
        {
            unsafe
            {
                global::vtkTreeAlgorithm* arg0 = (global::vtkTreeAlgorithm*)(m_instance.ToPointer());
                global::vtkTreeAlgorithm* op;
                op = Module1.cgo((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                sbyte* ret;
                ret = Module1.vo((global::vtkObjectBase*)(op));
                IntPtr ip = new IntPtr(ret);
                string ret2 = Marshal.PtrToStringAnsi(ip);
                return ret2;
            }
        }
        /// <summary>
        /// Wraps the pointer from Module1.cgp in a fresh vtkTreeAlgorithm with bConst false; each
        /// call creates a distinct managed object.
        /// </summary>
        public new vtkTreeAlgorithm NewInstance()
        {
            unsafe
            {
                global::vtkTreeAlgorithm* arg0 = (global::vtkTreeAlgorithm*)(m_instance.ToPointer());
                global::vtkTreeAlgorithm* op;
                op = Module1.cgo((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTreeAlgorithm* ret;
                ret = Module1.cgp(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkTreeAlgorithm(ip, false);
            }
        }

        /// <summary>
        /// The native pointer of o goes to Module1.wj, and a null result throws
        /// ApplicationException. The Module1.cgo result is then wrapped with bConst false. A null o
        /// throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static vtkTreeAlgorithm SafeDownCast(vtkObject o)
        {
            unsafe
            {
                global::vtkObject* arg01 = (global::vtkObject*)(o.GetNativePointer().ToPointer());
                global::vtkObject* op;
                op = Module1.wj((global::vtkObjectBase*)(arg01));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTreeAlgorithm* ret;
                ret = Module1.cgo((global::vtkObjectBase*)(op));
                IntPtr ip = new IntPtr(ret);
                return new vtkTreeAlgorithm(ip, false);
            }
        }
        /// <summary>
        /// index is passed to Module1.cgq with no managed-side check, leaving its bounds to that
        /// call. The returned pointer becomes a new vtkTree wrapper.
        /// </summary>
        public new vtkTree GetOutput(int index)
        {
            unsafe
            {
                global::vtkTreeAlgorithm* arg0 = (global::vtkTreeAlgorithm*)(m_instance.ToPointer());
                global::vtkTreeAlgorithm* op;
                op = Module1.cgo((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTree* ret;
                ret = Module1.cgq(op, index);
                IntPtr ip = new IntPtr(ret);
                return new vtkTree(ip, false);
            }
        }
        /// <summary>
        /// Uses the overload of Module1.cgq that takes no index. Since every call builds a new
        /// wrapper, compare results through their native pointers rather than by reference.
        /// </summary>
        public new vtkTree GetOutput()
        {
            unsafe
            {
                global::vtkTreeAlgorithm* arg0 = (global::vtkTreeAlgorithm*)(m_instance.ToPointer());
                global::vtkTreeAlgorithm* op;
                op = Module1.cgo((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTree* ret;
                ret = Module1.cgq(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkTree(ip, false);
            }
        }
        /// <summary>
        /// obj is checked through Module1.xu before this instance is checked through Module1.cgo,
        /// so a bad argument throws first. Both pointers then reach Module1.cgr with index between
        /// them. A null obj throws NullReferenceException at GetNativePointer.
        /// </summary>
        public void SetInput(int index, vtkDataObject obj)
        {
            unsafe
            {
                global::vtkDataObject* arg0 = (global::vtkDataObject*)(obj.GetNativePointer().ToPointer());
                global::vtkDataObject* op;
                op = Module1.xu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTreeAlgorithm* arg01 = (global::vtkTreeAlgorithm*)(m_instance.ToPointer());
                global::vtkTreeAlgorithm* op2;
                op2 = Module1.cgo((global::vtkObjectBase*)(arg01));
                if (op2 == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cgr(op2, index, op);
            }
        }
        /// <summary>
        /// Same check order as the indexed overload, then Module1.cgr is called without an index.
        /// </summary>
        public void SetInput(vtkDataObject obj)
        {
            unsafe
            {
                global::vtkDataObject* arg0 = (global::vtkDataObject*)(obj.GetNativePointer().ToPointer());
                global::vtkDataObject* op;
                op = Module1.xu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTreeAlgorithm* arg01 = (global::vtkTreeAlgorithm*)(m_instance.ToPointer());
                global::vtkTreeAlgorithm* op2;
                op2 = Module1.cgo((global::vtkObjectBase*)(arg01));
                if (op2 == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cgr(op2, op);
            }
        }

        /// <summary>
        /// If Module1.cgs or SetNativePointer throws, success remains false and the finally block
        /// disposes the partly built wrapper through base.Dispose(true).
        /// </summary>
        public vtkTreeAlgorithm()
            : base(false)
        {
            unsafe
            {
                bool success = false;
                try
                {
                    IntPtr form;
                    form = new IntPtr(Module1.cgs());
                    SetNativePointer(form);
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
        }
        /// <summary>
        /// Forwards donothing to vtkAlgorithm and attaches no native pointer here.
        /// </summary>
        public vtkTreeAlgorithm(
            [MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer; the wrappers built in this class pass bConst false.
        /// </summary>
        public vtkTreeAlgorithm(
            IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        private void ReleaseManagedResources()
        {
        }
        /// <summary>
        /// base.Dispose(true) is placed in finally so it runs even if the try body throws. With
        /// disposing false, base.Dispose(false) is called directly.
        /// </summary>
        protected override void Dispose(
            [MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    {
                    }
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
