/*
 * Wraps a native collection restricted to id-list items, adding typed access on top of the
 * vtkCollection base. Each method downcasts m_instance to the native id-list-collection type and
 * throws ApplicationException on null before calling NativeMethods. AddItem also downcasts its
 * argument to a native id list first. GetNextItem reads from an iteration position kept in the
 * native object, while GetItem looks up an item by index. Every item read is returned as a new
 * vtkIdList wrapper with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkIdListCollection : vtkCollection
    {
        public unsafe string GetClassName()
        {
            // The guard ensures m_instance really is a native id-list collection before its class
            // name is read.
            var ptr = NativeMethods.vtkIdListCollection_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkObjectBase_GetClassName(ptr);
            var stringRetVal = new System.IntPtr(ptrRet);

            return Marshal.PtrToStringAnsi(stringRetVal);
        }

        /// <summary>
        /// Wraps the pointer from the native NewInstance call in a new collection wrapper.
        /// </summary>
        public unsafe vtkIdListCollection NewInstance()
        {
            var ptr = NativeMethods.vtkIdListCollection_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkIdListCollection_NewInstance(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkIdListCollection(ret, false);
        }

        /// <summary>
        /// Checks o as a native vtkObject and then narrows it to the collection type. A null o
        /// throws NullReferenceException at GetNativePointer.
        /// </summary>
        public static unsafe vtkIdListCollection SafeDownCast(vtkObject o)
        {
            var ptr = NativeMethods.vtkObject_Downcast(o.GetNativePointer().ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkIdListCollection_Downcast(ptr);
            var ret = new System.IntPtr(ptrRet);

            return new vtkIdListCollection(ret, false);
        }

        /// <summary>
        /// ds must wrap a native id list. Its pointer is checked before the collection's own, so a
        /// wrong item type throws before anything is added.
        /// </summary>
        public unsafe void AddItem(vtkIdList ds)
        {
            var ptr1 = NativeMethods.vtkIdList_Downcast(ds.GetNativePointer().ToPointer());
            if (ptr1 == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptr = NativeMethods.vtkIdListCollection_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            NativeMethods.vtkIdListCollection_AddItem(ptr, ptr1);
        }

        /// <summary>
        /// The iteration position lives in the native collection, so successive calls on the same
        /// collection step through its items.
        /// </summary>
        public unsafe vtkIdList GetNextItem()
        {
            var ptr = NativeMethods.vtkIdListCollection_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkIdListCollection_GetNextItem(ptr);
            var ret = new System.IntPtr(ptrRet);

            // A new managed wrapper is made on each call, even when the same native list is
            // returned twice.
            return new vtkIdList(ret, false);
        }

        /// <summary>
        /// i goes to the native side with no managed range check. Callers keep it within the
        /// collection's item count.
        /// </summary>
        public unsafe vtkIdList GetItem(int i)
        {
            var ptr = NativeMethods.vtkIdListCollection_Downcast(m_instance.ToPointer());
            if (ptr == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            var ptrRet = NativeMethods.vtkIdListCollection_GetItem(ptr, i);
            var ret = new System.IntPtr(ptrRet);

            return new vtkIdList(ret, false);
        }

        /// <summary>
        /// Creates and attaches the native collection. disposeGuard only becomes true after both
        /// steps succeed, so a failure disposes the base in the finally block.
        /// </summary>
        public unsafe vtkIdListCollection() :
            base(false)
        {
            var disposeGuard = false;

            try {
                var ptrRet = NativeMethods.vtkIdListCollection_New();
                var ret = new System.IntPtr(ptrRet);

                this.SetNativePointer(ret);
                disposeGuard = true;
            }
            finally {
                if (!disposeGuard) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Forwards the flag to the base and creates nothing here.
        /// </summary>
        public vtkIdListCollection([MarshalAs(UnmanagedType.U1)] bool donothing) :
            base(donothing)
        {
        }

        /// <summary>
        /// Wraps an existing native collection pointer, forwarding bConst unchanged.
        /// </summary>
        public vtkIdListCollection(
            System.IntPtr native,
            [MarshalAs(UnmanagedType.U1)] bool bConst) :
            base(native, bConst)
        {
        }

        /// <summary>
        /// No collection-specific cleanup exists. Both branches pass the disposing flag to the
        /// base.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                try
                {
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
