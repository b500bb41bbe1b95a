/*
 * Wraps a native object as a managed subclass of vtkCellDataToPointData. Each instance method
 * narrows m_instance through Module1.vtkPCellDataToPointData_SafeDownCast and throws
 * ApplicationException when it gets IntPtr.Zero. SafeDownCast is the exception: it returns null
 * when the object is a vtkObject of another class. The constructors either create the native
 * object or hand a flag or pointer to the base class, and Dispose leaves cleanup to the base.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkPCellDataToPointData : vtkCellDataToPointData
    {
        /// <summary>
        /// Hides the base GetClassName and reads the name only after this class's downcast
        /// succeeds.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr data;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            data = Module1.vtkPCellDataToPointData_SafeDownCast(gCHandlePointer);
            if (data == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(data);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// Hides the base NewInstance so the result is typed as vtkPCellDataToPointData. It wraps
        /// the native copy-of-class object with bConst false.
        /// </summary>
        public new vtkPCellDataToPointData NewInstance()
        {
            IntPtr data;
            IntPtr data2;
            IntPtr gCHandlePointer = this.m_instance;
            data = Module1.vtkPCellDataToPointData_SafeDownCast(gCHandlePointer);
            if (data == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            data2 = Module1.vtkPCellDataToPointData_NewInstance(data);
            return new vtkPCellDataToPointData(data2, false);
        }

        /// <summary>
        /// Throws only when o is not a vtkObject natively. If o is a vtkObject but not this class,
        /// the second downcast gives IntPtr.Zero and null is returned, so callers must check for
        /// null instead of catching.
        /// </summary>
        public new static vtkPCellDataToPointData SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr data;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            data = Module1.vtkPCellDataToPointData_SafeDownCast(obj);
            if (data == IntPtr.Zero)
            {
                return null;
            }
            return new vtkPCellDataToPointData(data, false);
        }

        /// <summary>
        /// The finally disposes the wrapper when flag is still false, which happens exactly when
        /// _New or SetNativePointer throws.
        /// </summary>
        public vtkPCellDataToPointData() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkPCellDataToPointData_New();
                base.SetNativePointer(gCHandlePointer);
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkPCellDataToPointData([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkPCellDataToPointData(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// For disposing true, the base dispose is in a finally, so it runs even if the try block
        /// throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (!disposing)
            {
                base.Dispose(false);
            }
            else
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
        }
    }
}
