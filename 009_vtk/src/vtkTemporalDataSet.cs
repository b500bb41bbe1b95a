/*
 * Wraps a native temporal data set, a vtkCompositeDataSet whose members are stored per time step.
 * Every method sends m_instance through Module1.cfu and throws ApplicationException on a null
 * result before calling the Module1 function for that operation. Callers set the number of steps,
 * store and fetch a vtkDataObject per step, and read per-step vtkInformation. All step indices and
 * counts are uint, so negative values cannot be passed. Dispose calls ReleaseManagedResources
 * before handing off to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkTemporalDataSet : vtkCompositeDataSet
    {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the native name into a managed string. Because the method
        /// is declared new, it is chosen only when the caller's static type is vtkTemporalDataSet.
        /// </summary>
        public new string GetClassName()
        {
            unsafe
            {
                global::vtkTemporalDataSet* arg0 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op;
                op = Module1.cfu((global::vtkObjectBase*)(arg0));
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
        /// Wraps the pointer from Module1.cfv as a new vtkTemporalDataSet with bConst false; each
        /// call yields a distinct managed object.
        /// </summary>
        public new vtkTemporalDataSet NewInstance()
        {
            unsafe
            {
                global::vtkTemporalDataSet* arg0 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op;
                op = Module1.cfu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTemporalDataSet* ret;
                ret = Module1.cfv(op);
                IntPtr ip = new IntPtr(ret);
                return new vtkTemporalDataSet(ip, false);
            }
        }

        /// <summary>
        /// A null from Module1.wj throws ApplicationException, whereas the Module1.cfu result
        /// decides between null and a wrapper. A null o throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public static vtkTemporalDataSet SafeDownCast(vtkObject o)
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
                global::vtkTemporalDataSet* ret;
                // The downcast result is wrapped only when it is not null.
                ret = Module1.cfu((global::vtkObjectBase*)(op));
                if (ret == null)
                {
                    return null;
                }
                IntPtr ip = new IntPtr(ret);
                return new vtkTemporalDataSet(ip, false);
            }
        }
        /// <summary>
        /// numLevels is passed to Module1.cfw unchanged. Being uint it can never be negative, and
        /// zero is forwarded as is.
        /// </summary>
        public void SetNumberOfTimeSteps(uint numLevels)
        {
            unsafe
            {
                global::vtkTemporalDataSet* arg0 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op;
                op = Module1.cfu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cfw(op, numLevels);
            }
        }
        /// <summary>
        /// Returns the value from Module1.cfx as uint. This matches the uint index that
        /// SetTimeStep, GetTimeStep, GetMetaData and HasMetaData take, so it can bound a loop over
        /// them without a cast.
        /// </summary>
        public uint GetNumberOfTimeSteps()
        {
            unsafe
            {
                global::vtkTemporalDataSet* arg0 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op;
                op = Module1.cfu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                uint ret;
                ret = Module1.cfx(op);
                return ret;
            }
        }

        /// <summary>
        /// dobj is checked through Module1.xu before this instance is checked through Module1.cfu,
        /// so a bad argument throws first. The step index and data pointer then reach Module1.cgc.
        /// A null dobj throws NullReferenceException at GetNativePointer before either check.
        /// </summary>
        public void SetTimeStep(uint timestep, vtkDataObject dobj)
        {
            unsafe
            {
                global::vtkDataObject* arg0 = (global::vtkDataObject*)(dobj.GetNativePointer().ToPointer());
                global::vtkDataObject* op;
                op = Module1.xu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkTemporalDataSet* arg01 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op2;
                op2 = Module1.cfu((global::vtkObjectBase*)(arg01));
                if (op2 == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                Module1.cgc(op2, timestep, op);
            }
        }
        /// <summary>
        /// The pointer from Module1.cfy is wrapped as a plain vtkDataObject, not a more specific
        /// class. A caller needing the concrete type must convert it, for example with that class's
        /// SafeDownCast.
        /// </summary>
        public vtkDataObject GetTimeStep(uint timestep)
        {
            unsafe
            {
                global::vtkTemporalDataSet* arg0 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op;
                op = Module1.cfu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkDataObject* ret;
                ret = Module1.cfy(op, timestep);
                IntPtr ip = new IntPtr(ret);
                return new vtkDataObject(ip, false);
            }
        }
        /// <summary>
        /// Wraps the vtkInformation pointer from Module1.cfz for the given step. Every call creates
        /// a new managed wrapper.
        /// </summary>
        public vtkInformation GetMetaData(uint timestep)
        {
            unsafe
            {
                global::vtkTemporalDataSet* arg0 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op;
                op = Module1.cfu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                global::vtkInformation* ret;
                ret = Module1.cfz(op, timestep);
                IntPtr ip = new IntPtr(ret);
                return new vtkInformation(ip, false);
            }
        }
        /// <summary>
        /// Returns the int from Module1.cga unchanged rather than a bool, so callers test it
        /// against zero.
        /// </summary>
        public int HasMetaData(uint timestep)
        {
            unsafe
            {
                global::vtkTemporalDataSet* arg0 = (global::vtkTemporalDataSet*)(m_instance.ToPointer());
                global::vtkTemporalDataSet* op;
                op = Module1.cfu((global::vtkObjectBase*)(arg0));
                if (op == null)
                {
                    throw new System.ApplicationException("Could not downcast pointer to native class.");
                }
                int ret;
                ret = Module1.cga(op, timestep);
                return ret;
            }
        }

        /// <summary>
        /// If Module1.cgb or SetNativePointer throws, success stays false and the finally block
        /// disposes the partly built wrapper through base.Dispose(true).
        /// </summary>
        public vtkTemporalDataSet()
            : base(false)
        {
            unsafe
            {
                bool success = false;
                try
                {
                    IntPtr form;
                    form = new IntPtr(Module1.cgb());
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
        /// Forwards donothing to vtkCompositeDataSet without attaching a native pointer here.
        /// </summary>
        public vtkTemporalDataSet(
            [MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing native pointer; the wrappers built in this class pass bConst false.
        /// </summary>
        public vtkTemporalDataSet(
            IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst)
        {
        }
        private void ReleaseManagedResources()
        {
        }
        /// <summary>
        /// ReleaseManagedResources runs inside try, so base.Dispose(true) in the finally block
        /// still runs if it throws. The false path calls base.Dispose(false) only.
        /// </summary>
        protected override void Dispose(
            [MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseManagedResources();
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
