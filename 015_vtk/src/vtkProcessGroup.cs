/*
 * Wraps a native process group as a managed vtkObject subclass that keeps a list of process ids
 * tied to a communicator. Each call narrows m_instance with Module1.vtkProcessGroup_SafeDownCast
 * and throws ApplicationException on IntPtr.Zero. Methods that take another wrapper check that
 * argument first and only then check this object, so a bad argument throws before this object is
 * looked at. Integer results come straight back from the native functions without change. Unlike
 * the other wrappers, Dispose calls LateBindings before the base cleanup.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkProcessGroup : vtkObject
    {
        /// <summary>
        /// Hides the vtkObject version and reads the native name only after this object passes the
        /// downcast.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr group;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(group);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// Creates a new native object of the same class and wraps it with bConst false, so it
        /// starts separate from this group.
        /// </summary>
        public vtkProcessGroup NewInstance()
        {
            IntPtr group;
            IntPtr group2;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            group2 = Module1.vtkProcessGroup_NewInstance(group);
            return new vtkProcessGroup(group2, false);
        }

        /// <summary>
        /// Throws if o is not a vtkObject natively. The pointer narrowed to this class is then
        /// wrapped as returned.
        /// </summary>
        public new static vtkProcessGroup SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr group;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            group = Module1.vtkProcessGroup_SafeDownCast(obj);
            return new vtkProcessGroup(group, false);
        }

        /// <summary>
        /// The communicator overload calls InitializeWithCommunicator. Both the argument and this
        /// object must pass their downcasts, or ApplicationException is thrown and nothing native
        /// is called.
        /// </summary>
        public void Initialize(vtkCommunicator communicator)
        {
            IntPtr communicator2;
            IntPtr group;
            IntPtr gCHandlePointer = communicator.GetNativePointer();
            communicator2 = Module1.vtkCommunicator_SafeDownCast(gCHandlePointer);
            if (communicator2 == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // gCHandlePointer now holds this object's handle in place of the argument's.
            gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkProcessGroup_InitializeWithCommunicator(group, communicator2);
        }

        /// <summary>
        /// The controller overload calls the native InitializeWithController. C# picks this
        /// overload or the communicator one by the static type of the argument.
        /// </summary>
        public void Initialize(vtkMultiProcessController controller)
        {
            IntPtr controller2;
            IntPtr group;
            IntPtr gCHandlePointer = controller.GetNativePointer();
            controller2 = Module1.vtkMultiProcessController_SafeDownCast(gCHandlePointer);
            if (controller2 == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkProcessGroup_InitializeWithController(group, controller2);
        }

        /// <summary>
        /// Checks the communicator before this object and calls the native setter only when both
        /// pointers are non-zero. A null communicator throws at GetNativePointer.
        /// </summary>
        public void SetCommunicator(vtkCommunicator communicator)
        {
            IntPtr communicator2;
            IntPtr group;
            IntPtr gCHandlePointer = communicator.GetNativePointer();
            communicator2 = Module1.vtkCommunicator_SafeDownCast(gCHandlePointer);
            if (communicator2 == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkProcessGroup_SetCommunicator(group, communicator2);
        }

        /// <summary>
        /// Takes a position, pos, not a process id, and returns whatever the native lookup gives.
        /// The managed side does no range check on pos.
        /// </summary>
        public int GetProcessId(int pos)
        {
            IntPtr group;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkProcessGroup_GetProcessId(group, pos);
        }

        /// <summary>
        /// The local id is read from the native group with no arguments beyond the checked pointer.
        /// </summary>
        public int GetLocalProcessId()
        {
            IntPtr group;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkProcessGroup_GetLocalProcessId(group);
        }

        /// <summary>
        /// Searches by process id, the reverse of GetProcessId. The native result is returned
        /// unchanged.
        /// </summary>
        public int FindProcessId(int processId)
        {
            IntPtr group;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkProcessGroup_FindProcessId(group, processId);
        }

        /// <summary>
        /// Passes processId to the native group and returns its integer result without interpreting
        /// it.
        /// </summary>
        public int AddProcessId(int processId)
        {
            IntPtr group;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkProcessGroup_AddProcessId(group, processId);
        }

        /// <summary>
        /// Returns the native result unchanged. No check is made here that processId is in the
        /// group.
        /// </summary>
        public int RemoveProcessId(int processId)
        {
            IntPtr group;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.vtkProcessGroup_RemoveProcessId(group, processId);
        }

        /// <summary>
        /// Clears the group's ids through one native call after the usual downcast check.
        /// </summary>
        public void RemoveAllProcessIds()
        {
            IntPtr group;
            IntPtr gCHandlePointer = this.m_instance;
            group = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkProcessGroup_RemoveAllProcessIds(group);
        }

        /// <summary>
        /// Copies from the argument into this object: group3, this object, is passed as the first
        /// native argument and group2, the source, as the second. The source is checked first.
        /// </summary>
        public void Copy(vtkProcessGroup group)
        {
            IntPtr group2;
            IntPtr group3;
            IntPtr gCHandlePointer = group.GetNativePointer();
            group2 = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group2 == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            gCHandlePointer = this.m_instance;
            group3 = Module1.vtkProcessGroup_SafeDownCast(gCHandlePointer);
            if (group3 == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkProcessGroup_Copy(group3, group2);
        }

        /// <summary>
        /// If _New or SetNativePointer throws, flag stays false and the finally disposes the
        /// wrapper.
        /// </summary>
        public vtkProcessGroup() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkProcessGroup_New();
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

        public vtkProcessGroup([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkProcessGroup(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// With disposing true, LateBindings runs first and the base dispose follows in a finally,
        /// so base cleanup happens even if LateBindings throws.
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
                    this.LateBindings();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
        }
    }
}
