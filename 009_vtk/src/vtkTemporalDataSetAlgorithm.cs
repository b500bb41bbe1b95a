/*
 * Wraps a native algorithm whose outputs are vtkTemporalDataSet objects. Each instance method
 * first runs m_instance through Module1.cfp and throws ApplicationException on a null result, then
 * forwards to a Module1 function. Data objects go in through the SetInput overloads, where the
 * argument's pointer is checked before this instance's pointer. Outputs come back as new
 * vtkTemporalDataSet wrappers. Parameters here carry names such as arg0 and arg1, so the pointer
 * locals shift to arg01 and arg02 to avoid clashing with them.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkTemporalDataSetAlgorithm : vtkAlgorithm
    {
        /// <summary>
        /// The native name is copied into a managed string by Marshal.PtrToStringAnsi. The new
        /// modifier makes this the chosen method only when the caller's static type is
        /// vtkTemporalDataSetAlgorithm.
        /// </summary>
        public new string GetClassName()
        {
            unsafe
            {
                global::vtkTemporalDataSetAlgorithm* arg0 = (global::vtkTemporalDataSetAlgorithm*)(m_instance.ToPointer());
                global::vtkTemporalDataSetAlgorithm* op;
                op = Module1.cfp((global::vtkObjectBase*)(arg0));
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
        /// Wraps the pointer from Module1.cfq in a new vtkTemporalDataSetAlgorithm with bConst
        /// false; repeated calls give distinct managed objects.
        /// </summary>
        public new vtkTemporalDataSetAlgorithm NewInstance()
        {
            unsafe
            {
                global::vtkTemporalDataSetAlgorithm* arg0 = (global::vtkTemporalDataSetAlgorithm*)(m_instance.ToPointer());
                global::vtkTemporalDataSetAlgorithm* op;
                op = Module1.cfp((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTemporalDataSetAlgorithm* ret;
                ret = Module1.cfq(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkTemporalDataSetAlgorithm(ip, false);
            }
        }

        /// <summary>
        /// A null from Module1.wj throws ApplicationException, while a null from Module1.cfp
        /// returns null. Callers must handle both an exception and a null result. A null o throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public static vtkTemporalDataSetAlgorithm SafeDownCast(vtkObject o)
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
                global::vtkTemporalDataSetAlgorithm* ret;
                // A failed second downcast yields null.
                ret = Module1.cfp((global::vtkObjectBase*)(op));
                if (ret == null)
                {
                    return null;
                }
                IntPtr ip = new IntPtr(ret);
                return new vtkTemporalDataSetAlgorithm(ip, false);
            }
        }
        /// <summary>
        /// The parameter is named arg0, so the instance pointer is held in arg01 here. The integer
        /// goes to Module1.cfs unchecked, and the returned pointer is wrapped as a
        /// vtkTemporalDataSet.
        /// </summary>
        public new vtkTemporalDataSet GetOutput(int arg0)
        {
            unsafe
            {
                global::vtkTemporalDataSetAlgorithm* arg01 = (global::vtkTemporalDataSetAlgorithm*)(m_instance.ToPointer());
                global::vtkTemporalDataSetAlgorithm* op;
                op = Module1.cfp((global::vtkObjectBase*)(arg01));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTemporalDataSet* ret;
                ret = Module1.cfs(op, arg0);
                IntPtr ip = new IntPtr(ret);
                return new vtkTemporalDataSet(ip, false);
            }
        }
        /// <summary>
        /// Calls the overload of Module1.cfs that takes no index. Each call returns a fresh
        /// wrapper, so results should not be compared by reference.
        /// </summary>
        public new vtkTemporalDataSet GetOutput()
        {
            unsafe
            {
                global::vtkTemporalDataSetAlgorithm* arg0 = (global::vtkTemporalDataSetAlgorithm*)(m_instance.ToPointer());
                global::vtkTemporalDataSetAlgorithm* op;
                op = Module1.cfp((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTemporalDataSet* ret;
                ret = Module1.cfs(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkTemporalDataSet(ip, false);
            }
        }
        /// <summary>
        /// arg0 is the index and arg1 the data object. arg1 is checked through Module1.xu before
        /// this instance is checked through Module1.cfp, so a bad argument throws before the
        /// algorithm's pointer is read. A null arg1 throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public void SetInput(int arg0, vtkDataObject arg1)
        {
            unsafe
            {
                global::vtkDataObject* arg01 = (global::vtkDataObject*)(arg1.GetNativePointer().ToPointer());
                global::vtkDataObject* op;
                op = Module1.xu((global::vtkObjectBase*)(arg01));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTemporalDataSetAlgorithm* arg02 = (global::vtkTemporalDataSetAlgorithm*)(m_instance.ToPointer());
                global::vtkTemporalDataSetAlgorithm* op2;
                op2 = Module1.cfp((global::vtkObjectBase*)(arg02));
                if (op2 == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cft(op2, arg0, op);
            }
        }
        /// <summary>
        /// Unlike the two-argument overload, arg0 here is the data object, not an index. The same
        /// check order applies before Module1.cft is called without an index.
        /// </summary>
        public void SetInput(vtkDataObject arg0)
        {
            unsafe
            {
                global::vtkDataObject* arg01 = (global::vtkDataObject*)(arg0.GetNativePointer().ToPointer());
                global::vtkDataObject* op;
                op = Module1.xu((global::vtkObjectBase*)(arg01));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTemporalDataSetAlgorithm* arg02 = (global::vtkTemporalDataSetAlgorithm*)(m_instance.ToPointer());
                global::vtkTemporalDataSetAlgorithm* op2;
                op2 = Module1.cfp((global::vtkObjectBase*)(arg02));
                if (op2 == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cft(op2, op);
            }
        }

        /// <summary>
        /// If Module1.cfr or SetNativePointer throws, success remains false and the finally block
        /// calls base.Dispose(true) on the unfinished wrapper.
        /// </summary>
        public vtkTemporalDataSetAlgorithm()
            : base(false)
        {
            unsafe
            {
                bool success = false;
                try
                {
                    IntPtr form;
                    form = new IntPtr(Module1.cfr());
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
        /// Hands donothing to vtkAlgorithm and attaches no native pointer.
        /// </summary>
        public vtkTemporalDataSetAlgorithm(
            [MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer; GetOutput, NewInstance and SafeDownCast use it with
        /// bConst false.
        /// </summary>
        public vtkTemporalDataSetAlgorithm(
            IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        private void ReleaseManagedResources()
        {
        }
        /// <summary>
        /// base.Dispose(true) runs from finally so it is reached even if the try body throws. With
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
