/*
 * Wraps a native table algorithm for managed code. Every instance method converts m_instance to a
 * native pointer, runs it through Module1.ces, and throws ApplicationException on a null result
 * before calling the matching Module1 function. Data objects enter through the SetInput overloads,
 * which check the argument's pointer before this instance's pointer. Results leave through
 * GetOutput as new vtkTable wrappers. The constructors either attach a freshly returned native
 * pointer or wrap an existing one, and Dispose defers to vtkAlgorithm.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkTableAlgorithm : vtkAlgorithm
    {
        /// <summary>
        /// The native name is copied into a managed string by Marshal.PtrToStringAnsi. Because the
        /// method is declared new, it is chosen only when the caller's static type is
        /// vtkTableAlgorithm.
        /// </summary>
        public new string GetClassName()
        {
            unsafe
            {
                global::vtkTableAlgorithm* arg0 = (global::vtkTableAlgorithm*)(m_instance.ToPointer());
                global::vtkTableAlgorithm* op;
                op = Module1.ces((global::vtkObjectBase*)(arg0));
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
        /// Wraps the pointer from Module1.cet in a fresh vtkTableAlgorithm with bConst false. Each
        /// call makes a separate managed object.
        /// </summary>
        public new vtkTableAlgorithm NewInstance()
        {
            unsafe
            {
                global::vtkTableAlgorithm* arg0 = (global::vtkTableAlgorithm*)(m_instance.ToPointer());
                global::vtkTableAlgorithm* op;
                op = Module1.ces((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTableAlgorithm* ret;
                ret = Module1.cet(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkTableAlgorithm(ip, false);
            }
        }

        /// <summary>
        /// The two checks behave differently: a null from Module1.wj throws ApplicationException,
        /// while a null from Module1.ces returns null. Callers must therefore handle both an
        /// exception and a null result. A null o throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static vtkTableAlgorithm SafeDownCast(vtkObject o)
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
                global::vtkTableAlgorithm* ret;
                // A null result from this downcast is returned as null.
                ret = Module1.ces((global::vtkObjectBase*)(op));
                if (ret == null)
                {
                    return null;
                }
                IntPtr ip = new IntPtr(ret);
                return new vtkTableAlgorithm(ip, false);
            }
        }
        /// <summary>
        /// index goes to Module1.ceu without any check here, so its bounds are left to that call.
        /// The returned pointer is wrapped as a vtkTable with bConst false.
        /// </summary>
        public new vtkTable GetOutput(int index)
        {
            unsafe
            {
                global::vtkTableAlgorithm* arg0 = (global::vtkTableAlgorithm*)(m_instance.ToPointer());
                global::vtkTableAlgorithm* op;
                op = Module1.ces((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTable* ret;
                ret = Module1.ceu(op, index);
                IntPtr ip = new IntPtr(ret);
                return new vtkTable(ip, false);
            }
        }
        /// <summary>
        /// Uses the overload of Module1.ceu that takes no index. Each call returns a new wrapper
        /// even when the native pointer is the same, so results should be compared through their
        /// native pointers, not by reference.
        /// </summary>
        public new vtkTable GetOutput()
        {
            unsafe
            {
                global::vtkTableAlgorithm* arg0 = (global::vtkTableAlgorithm*)(m_instance.ToPointer());
                global::vtkTableAlgorithm* op;
                op = Module1.ces((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTable* ret;
                ret = Module1.ceu(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkTable(ip, false);
            }
        }
        /// <summary>
        /// obj is checked through Module1.xu before this instance is checked through Module1.ces. A
        /// bad argument therefore throws before the algorithm's own pointer is read. Both pointers
        /// then reach Module1.cev with index between them, and a null obj throws
        /// NullReferenceException at GetNativePointer.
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
                global::vtkTableAlgorithm* arg01 = (global::vtkTableAlgorithm*)(m_instance.ToPointer());
                global::vtkTableAlgorithm* op2;
                op2 = Module1.ces((global::vtkObjectBase*)(arg01));
                if (op2 == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cev(op2, index, op);
            }
        }
        /// <summary>
        /// Same order of checks as the indexed overload, but Module1.cev is called without an
        /// index.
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
                global::vtkTableAlgorithm* arg01 = (global::vtkTableAlgorithm*)(m_instance.ToPointer());
                global::vtkTableAlgorithm* op2;
                op2 = Module1.ces((global::vtkObjectBase*)(arg01));
                if (op2 == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cev(op2, op);
            }
        }
        /// <summary>
        /// If Module1.cew or SetNativePointer throws, success is still false and the finally block
        /// calls base.Dispose(true). No half-constructed wrapper is left holding resources.
        /// </summary>
        public vtkTableAlgorithm()
            : base(false)
        {
            unsafe
            {
                bool success = false;
                try
                {
                    IntPtr form;
                    form = new IntPtr(Module1.cew());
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
        /// Hands donothing to vtkAlgorithm and sets no native pointer of its own.
        /// </summary>
        public vtkTableAlgorithm(
            [MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer. GetOutput, NewInstance and SafeDownCast elsewhere
        /// build their wrappers this way with bConst false.
        /// </summary>
        public vtkTableAlgorithm(
            IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        private void ReleaseManagedResources()
        {
        }
        /// <summary>
        /// base.Dispose(true) is placed in finally so it runs even if the try body throws. The
        /// false path calls base.Dispose(false) directly.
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
